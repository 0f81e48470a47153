using System.Collections.Generic;

namespace ObtaNex.Barcodes.Reader.Recognition {
    /// <summary>
    /// Counts the character codes read at one position of a message.
    /// </summary>
    internal class CharAccumulator {
        private readonly List<int> codes = new List<int>();
        private readonly List<int> counts = new List<int>();

        internal void Add(int code) {
            int index = codes.IndexOf(code);
            if (index < 0) {
                codes.Add(code);
                counts.Add(1);
            } else {
                counts[index]++;
            }
        }

        /// <summary>
        /// The code counted most often (the first one counted on a tie), or -1 when none was
        /// counted.
        /// </summary>
        internal int GetMostFrequent() {
            int best = -1, bestCount = 0;
            for (int i = 0; i < codes.Count; i++) {
                if (counts[i] > bestCount) {
                    best = codes[i];
                    bestCount = counts[i];
                }
            }
            return best;
        }
    }
}
