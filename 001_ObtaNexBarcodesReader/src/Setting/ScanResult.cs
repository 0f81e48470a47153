/*
 * Holds one decoded barcode: the flag of the requested symbology, its text, and two integers
 * exposed through the position and order accessors. A new instance starts as Code 128 with empty
 * text and zeros, and BarCodeReader sets only the type and the text.
 */
namespace ObtaNex.Barcodes.Reader.Setting
{
    internal class ScanResult
    {
        int type;
        string value;
        int resolutionX;
        int resolutionY;

        public ScanResult()
        {
            this.type = BarCodeReader.Code128Flag;
            this.value = "";
            resolutionX = 0;
            resolutionY = 0;
        }

        internal int GetCodeType()
        {
            return this.type;
        }

        internal void SetCodeType(int type)
        {
            this.type = type;
        }

        internal string GetText()
        {
            return value;
        }

        internal void SetText( string value )
        {
            this.value = value;
        }

        /// <summary>
        /// Position reads and writes resolutionX, and order reads and writes resolutionY.
        /// </summary>
        internal int GetPosition()
        {
            return this.resolutionX;
        }

        internal void SetPosition(int resolutionX)
        {
            this.resolutionX = resolutionX;
        }

        internal int GetOrder()
        {
            return this.resolutionY;
        }

        internal void SetOrder(int resolutionY)
        {
            this.resolutionY = resolutionY;
        }

    }
}
