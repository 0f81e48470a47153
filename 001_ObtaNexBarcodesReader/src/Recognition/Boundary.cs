namespace ObtaNex.Barcodes.Reader.Recognition {
    /// <summary>
    /// A shape that can give the upright box around it.
    /// </summary>
    internal abstract class BoundsCalculator {
        internal abstract BoundingBox GetBounds();
    }

    /// <summary>
    /// A polygon in pixels, corner by corner: xpoints holds the x and ypoints the y of each corner.
    /// </summary>
    internal class Boundary : BoundsCalculator {
        internal int[] xpoints;
        internal int[] ypoints;

        /// <summary>
        /// Takes the first count corners of the two arrays; the arrays are copied.
        /// </summary>
        public Boundary(int[] xpoints, int[] ypoints, int count) {
            this.xpoints = new int[count];
            this.ypoints = new int[count];
            System.Array.Copy(xpoints, this.xpoints, count);
            System.Array.Copy(ypoints, this.ypoints, count);
        }

        internal override BoundingBox GetBounds() {
            int left = int.MaxValue, top = int.MaxValue, right = int.MinValue, bottom = int.MinValue;
            for (int i = 0; i < xpoints.Length; i++) {
                left = System.Math.Min(left, xpoints[i]);
                right = System.Math.Max(right, xpoints[i]);
                top = System.Math.Min(top, ypoints[i]);
                bottom = System.Math.Max(bottom, ypoints[i]);
            }
            return new BoundingBox(left, top, right - left, bottom - top);
        }

        /// <summary>
        /// True when the point lies inside the polygon (even-odd rule: a ray to the right crosses
        /// the outline an odd number of times).
        /// </summary>
        internal bool Contains(Point point) {
            bool inside = false;
            for (int i = 0, j = xpoints.Length - 1; i < xpoints.Length; j = i++) {
                if ((ypoints[i] > point.Y) != (ypoints[j] > point.Y)) {
                    double crossX = xpoints[i] + (point.Y - ypoints[i]) * (xpoints[j] - xpoints[i]) / (double) (ypoints[j] - ypoints[i]);
                    if (point.X < crossX) {
                        inside = !inside;
                    }
                }
            }
            return inside;
        }
    }
}
