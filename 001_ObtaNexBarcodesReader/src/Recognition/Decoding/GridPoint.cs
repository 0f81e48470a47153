namespace ObtaNex.Barcodes.Reader.Recognition.Decoding {
    /// <summary>
    /// A whole-number position: a module of a symbol (X column, Y row) or a pixel of the image.
    /// </summary>
    internal class GridPoint {
        internal int X;
        internal int Y;

        public GridPoint() {
        }

        public GridPoint(int x, int y) {
            X = x;
            Y = y;
        }
    }
}
