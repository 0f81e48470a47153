using System.Collections;

namespace ObtaNex.Barcodes.Reader.Recognition {
    /// <summary>
    /// A straight segment in the image, from its first point (GetStart) to its second (GetEnd).
    /// </summary>
    internal class Segment {
        private readonly Point first;
        private readonly Point second;

        public Segment(double x1, double y1, double x2, double y2) {
            first = new Point(x1, y1);
            second = new Point(x2, y2);
        }

        internal Point GetStart() {
            return first;
        }

        internal Point GetEnd() {
            return second;
        }
    }

    /// <summary>
    /// One edge (start or end bar) of a found symbol: the line along it and the grey level that
    /// parted dark from light when it was found.
    /// </summary>
    internal class SymbolEdge {
        private readonly Segment line;
        private readonly int colorValue;

        public SymbolEdge(Segment line, int colorVal) {
            this.line = line;
            colorValue = colorVal;
        }

        internal Segment GetLine() {
            return line;
        }

        internal Point GetStart() {
            return line.GetStart();
        }

        internal Point GetEnd() {
            return line.GetEnd();
        }

        /// <summary>
        /// The upright box around the edge, at least one pixel wide and high.
        /// </summary>
        internal BoundingBox GetBounds() {
            Point a = GetStart(), b = GetEnd();
            int left = (int) System.Math.Min(a.X, b.X);
            int top = (int) System.Math.Min(a.Y, b.Y);
            int width = System.Math.Max(1, (int) System.Math.Abs(a.X - b.X));
            int height = System.Math.Max(1, (int) System.Math.Abs(a.Y - b.Y));
            return new BoundingBox(left, top, width, height);
        }

        /// <summary>
        /// The boxes the edge is made of; an edge taken from a symbol's outline is one piece.
        /// </summary>
        internal ArrayList GetBoxes() {
            ArrayList boxes = new ArrayList();
            boxes.Add(GetBounds());
            return boxes;
        }

        /// <summary>
        /// Length of the edge in whole pixels.
        /// </summary>
        internal int GetLength() {
            return (int) System.Math.Round(GetStart().DistanceTo(GetEnd()));
        }

        /// <summary>
        /// The grey level (0-255) below which a pixel counted as dark.
        /// </summary>
        internal int GetThreshold() {
            return colorValue;
        }

        /// <summary>
        /// The direction a scan line crosses this edge, a quarter turn from the edge's own
        /// direction: 90 right, 180 down, 270 left, 360 up.
        /// </summary>
        internal int GetScanDirection() {
            double dx = GetEnd().Y - GetStart().Y;
            double dy = GetStart().X - GetEnd().X;
            if (System.Math.Abs(dx) >= System.Math.Abs(dy)) {
                return dx > 0 ? 90 : 270;
            }
            return dy > 0 ? 180 : 360;
        }

        /// <summary>
        /// True when the other edge has its ends, in the same order, within an eighth of this
        /// edge's length (at least two pixels) of this one's.
        /// </summary>
        internal bool LiesNear(SymbolEdge other) {
            double tolerance = System.Math.Max(2, GetLength() / 8);
            return GetStart().DistanceTo(other.GetStart()) <= tolerance && GetEnd().DistanceTo(other.GetEnd()) <= tolerance;
        }
    }
}
