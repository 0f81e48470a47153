namespace ObtaNex.Barcodes.Reader.Recognition {
    /// <summary>
    /// A finder pattern found as a whole rather than from its bars: its centre and the width
    /// and height in pixels of the upright box around it.
    /// </summary>
    internal class FinderCandidate {
        private readonly Point center;
        private readonly int width;
        private readonly int height;

        public FinderCandidate(Point center, int width, int height) {
            this.center = center;
            this.width = width;
            this.height = height;
        }

        internal Point GetCenter() {
            return center;
        }

        internal int GetWidth() {
            return width;
        }

        internal int GetHeight() {
            return height;
        }
    }
}
