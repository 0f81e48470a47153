using System.Drawing;

namespace ObtaNex.Barcodes.Reader.Recognition {
    internal class MyImageObject {
        private Bitmap image;
        /// <summary>
        /// The bitmap passed in is not kept; the field is always null.
        /// </summary>
        public MyImageObject(Bitmap image) {
            this.image = null;
        }
    }
}
