namespace ObtaNex.Barcodes.Reader.Obfuscated {
    /// <summary>
    /// A shape that can give the upright box around it.
    /// </summary>
    internal abstract class BoundsCalculator {
        internal abstract BoundingBox Macrobject();
    }

    /// <summary>
    /// A polygon in pixels, corner by corner: abv holds the x and abw the y of each corner.
    /// </summary>
    internal class Boundary : BoundsCalculator {
        internal int[] abv;
        internal int[] abw;

        /// <summary>
        /// Takes the first count corners of the two arrays; the arrays are copied.
        /// </summary>
        public Boundary(int[] xpoints, int[] ypoints, int count) {
            abv = new int[count];
            abw = new int[count];
            System.Array.Copy(xpoints, abv, count);
            System.Array.Copy(ypoints, abw, count);
        }

        internal override BoundingBox Macrobject() {
            int left = int.MaxValue, top = int.MaxValue, right = int.MinValue, bottom = int.MinValue;
            for (int i = 0; i < abv.Length; i++) {
                left = System.Math.Min(left, abv[i]);
                right = System.Math.Max(right, abv[i]);
                top = System.Math.Min(top, abw[i]);
                bottom = System.Math.Max(bottom, abw[i]);
            }
            return new BoundingBox(left, top, right - left, bottom - top);
        }

        /// <summary>
        /// True when the point lies inside the polygon (even-odd rule: a ray to the right crosses
        /// the outline an odd number of times).
        /// </summary>
        internal bool Macrobject(Point point) {
            bool inside = false;
            for (int i = 0, j = abv.Length - 1; i < abv.Length; j = i++) {
                if ((abw[i] > point.Y) != (abw[j] > point.Y)) {
                    double crossX = abv[i] + (point.Y - abw[i]) * (abv[j] - abv[i]) / (double) (abw[j] - abw[i]);
                    if (point.X < crossX) {
                        inside = !inside;
                    }
                }
            }
            return inside;
        }
    }
}
