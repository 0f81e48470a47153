namespace ObtaNex.Barcodes.Reader.Recognition {
    /// <summary>
    /// A position in the image in pixels, with fractions.
    /// </summary>
    internal class Point {
        internal double X;
        internal double Y;

        public Point(double x, double y) {
            X = x;
            Y = y;
        }

        internal double DistanceTo(Point other) {
            double dx = other.X - X;
            double dy = other.Y - Y;
            return System.Math.Sqrt(dx * dx + dy * dy);
        }
    }

    /// <summary>
    /// A position in the image in whole pixels.
    /// </summary>
    internal class IntPoint {
        internal int X;
        internal int Y;

        public IntPoint(int x, int y) {
            X = x;
            Y = y;
        }
    }
}
