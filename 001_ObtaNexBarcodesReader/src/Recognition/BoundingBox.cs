namespace ObtaNex.Barcodes.Reader.Recognition {
    /// <summary>
    /// An upright rectangle in pixels: left X, top Y, Width and Height.
    /// </summary>
    internal class BoundingBox {
        internal int X;
        internal int Y;
        internal int Width;
        internal int Height;

        public BoundingBox(int x, int y, int width, int height) {
            X = x;
            Y = y;
            Width = width;
            Height = height;
        }

        /// <summary>
        /// True when the point lies inside; the right and bottom edges are outside.
        /// </summary>
        internal bool Contains(IntPoint point) {
            return point.X >= X && point.X < X + Width && point.Y >= Y && point.Y < Y + Height;
        }

        /// <summary>
        /// The smallest box that holds both boxes.
        /// </summary>
        internal BoundingBox Union(BoundingBox other) {
            int left = System.Math.Min(X, other.X);
            int top = System.Math.Min(Y, other.Y);
            int right = System.Math.Max(X + Width, other.X + other.Width);
            int bottom = System.Math.Max(Y + Height, other.Y + other.Height);
            return new BoundingBox(left, top, right - left, bottom - top);
        }
    }
}
