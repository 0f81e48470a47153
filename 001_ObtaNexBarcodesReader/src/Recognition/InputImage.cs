/*
 * Type that candidates keep as a reference to their source image.
 */
using System.Drawing;

namespace ObtaNex.Barcodes.Reader.Recognition {
    internal class InputImage {
        private Bitmap image;
        public InputImage(Bitmap image) {
            this.image = null;
        }
    }
}
