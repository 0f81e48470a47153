using ObtaNex.Barcodes.Reader.Recognition.Imaging;

namespace ObtaNex.Barcodes.Reader.Recognition.Decoding {
    /// <summary>
    /// Maps the modules of a QR symbol of one version to image pixels. The three finder centres
    /// (finder1 top left, finder2 top right, finder3 bottom left) sit 3.5 modules in from their
    /// corners, so the module grid is the parallelogram they span.
    /// </summary>
    internal class GridSampler {
        private readonly Point origin;
        private readonly double columnX, columnY, rowX, rowY;

        public GridSampler(int version, BitmapDecoder reader, int colorVal, FinderPattern finder1, FinderPattern finder2, FinderPattern finder3, InputImage image) {
            // Finder centres are size - 7 modules apart.
            double span = 17 + 4 * version - 7;
            origin = finder1.GetCenter();
            columnX = (finder2.GetCenter().X - origin.X) / span;
            columnY = (finder2.GetCenter().Y - origin.Y) / span;
            rowX = (finder3.GetCenter().X - origin.X) / span;
            rowY = (finder3.GetCenter().Y - origin.Y) / span;
        }

        /// <summary>
        /// The pixel at the centre of the module, moved by offset pixels when one is given. The
        /// result is written into target when one is given, else into a new point.
        /// </summary>
        internal GridPoint MapToImage(GridPoint module, GridPoint target, GridPoint offset) {
            double u = module.X + 0.5 - 3.5;
            double v = module.Y + 0.5 - 3.5;
            if (target == null) {
                target = new GridPoint();
            }
            target.X = (int) System.Math.Floor(origin.X + u * columnX + v * rowX);
            target.Y = (int) System.Math.Floor(origin.Y + u * columnY + v * rowY);
            if (offset != null) {
                target.X += offset.X;
                target.Y += offset.Y;
            }
            return target;
        }
    }
}
