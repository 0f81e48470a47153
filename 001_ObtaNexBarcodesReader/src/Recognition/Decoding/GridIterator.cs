using System.Collections.Generic;

namespace ObtaNex.Barcodes.Reader.Recognition.Decoding {
    /// <summary>
    /// Walks the data modules of a QR symbol in the order the codeword bits are placed: column
    /// pairs from the right, up and down in turn, right column first, skipping the vertical timing
    /// column and every function module (finders with separators and format areas, timing
    /// patterns, alignment patterns, version blocks).
    /// </summary>
    internal class GridIterator {
        private readonly int size;
        private readonly List<int> order = new List<int>();
        private readonly int[] position;

        public GridIterator(int version) {
            size = 17 + 4 * version;
            bool[,] function = FunctionModules(version);
            position = new int[size * size];
            bool upward = true;
            for (int right = size - 1; right > 0; right -= 2) {
                if (right == 6) {
                    right--;
                }
                for (int count = 0; count < size; count++) {
                    int row = upward ? size - 1 - count : count;
                    for (int column = right; column > right - 2; column--) {
                        if (!function[column, row]) {
                            position[row * size + column] = order.Count;
                            order.Add(row * size + column);
                        }
                    }
                }
                upward = !upward;
            }
        }

        /// <summary>
        /// The data module after previous (the first one when previous is null), written into
        /// previous when given; null after the last one.
        /// </summary>
        internal GridPoint Next(GridPoint previous) {
            int index = (previous == null) ? 0 : position[previous.Y * size + previous.X] + 1;
            if (index >= order.Count) {
                return null;
            }
            GridPoint next = previous ?? new GridPoint();
            next.X = order[index] % size;
            next.Y = order[index] / size;
            return next;
        }

        private bool[,] FunctionModules(int version) {
            bool[,] function = new bool[size, size];
            // Finders with their separators and the format areas: 9 x 9 top left, 8 x 9 top
            // right, 9 x 8 bottom left (which also holds the dark module).
            Mark(function, 0, 0, 9, 9);
            Mark(function, size - 8, 0, 8, 9);
            Mark(function, 0, size - 8, 9, 8);
            int[] centers = ZXing.QrCode.Internal.Version.getVersionForNumber(version).AlignmentPatternCenters;
            int last = centers.Length - 1;
            for (int i = 0; i <= last; i++) {
                for (int j = 0; j <= last; j++) {
                    // No alignment pattern where a finder sits.
                    if ((i == 0 && (j == 0 || j == last)) || (i == last && j == 0)) {
                        continue;
                    }
                    Mark(function, centers[j] - 2, centers[i] - 2, 5, 5);
                }
            }
            Mark(function, 6, 9, 1, size - 17);
            Mark(function, 9, 6, size - 17, 1);
            if (version > 6) {
                Mark(function, size - 11, 0, 3, 6);
                Mark(function, 0, size - 11, 6, 3);
            }
            return function;
        }

        private static void Mark(bool[,] function, int left, int top, int width, int height) {
            for (int x = left; x < left + width; x++) {
                for (int y = top; y < top + height; y++) {
                    function[x, y] = true;
                }
            }
        }
    }
}
