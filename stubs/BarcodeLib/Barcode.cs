// Stand-in for BarcodeLib, the barcode-image library ValraZo uses (the invoice's bank barcode in
// YleisetApurit.LaskunViivakoodi, the parts' barcodes in frmVaraosat_viivakoodi). That library is
// outside code that can't be had here, so this holds only the members the program calls. The
// symbols are encoded by ZXing.Net; this draws them at the asked size, with an optional text label.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using ZXing;

namespace BarcodeLib
{
    public enum TYPE
    {
        UNSPECIFIED, UPCA, UPCE, UPC_SUPPLEMENTAL_2DIGIT, UPC_SUPPLEMENTAL_5DIGIT, EAN13, JAN13, EAN8,
        ITF14, Interleaved2of5, Standard2of5, Codabar, PostNet, BOOKLAND, CODE11, CODE39, CODE39Extended,
        CODE93, LOGMARS, MSI_Mod10, CODE128, CODE128A, CODE128B, CODE128C, TELEPEN, FIM, PHARMACODE
    }

    public enum SaveTypes { UNSPECIFIED, JPG, BMP, PNG, GIF, TIFF }

    public enum AlignmentPositions { CENTER, LEFT, RIGHT }

    public class Barcode
    {
        // Modules of blank space kept on each side of the bars where the width allows, for readers.
        const int QuietZone = 10;

        Image image;

        /// <summary>Prints the encoded data under the bars.</summary>
        public bool IncludeLabel { get; set; }

        /// <summary>Where the label stands under the bars.</summary>
        public AlignmentPositions Alignment { get; set; }

        /// <summary>
        /// Encodes data as the given symbology into an image of Width x Height pixels: the bars at
        /// a whole number of pixels a module, centred, and the label under them when IncludeLabel.
        /// The image stays with this object for SaveImage.
        /// </summary>
        public Image Encode(TYPE iType, string StringToEncode, Color ForeColor, Color BackColor, int Width, int Height)
        {
            var hints = new Dictionary<EncodeHintType, object> { { EncodeHintType.MARGIN, 0 } };
            string data = StringToEncode;
            if (iType == TYPE.CODE128A) hints[EncodeHintType.FORCE_CODE_SET] = "A";
            if (iType == TYPE.CODE128B) hints[EncodeHintType.FORCE_CODE_SET] = "B";
            if (iType == TYPE.CODE128C)
            {
                if (string.IsNullOrEmpty(data) || !data.All(c => c >= '0' && c <= '9'))
                    throw new ArgumentException("CODE128C encodes digits only: " + data);
                hints[EncodeHintType.FORCE_CODE_SET] = "C";
            }
            if (iType == TYPE.MSI_Mod10) data += MsiCheckDigit(data);

            // One row of modules, no quiet zone: true is a bar.
            var modules = new MultiFormatWriter().encode(data, Format(iType), 1, 1, hints);
            int count = modules.Width;
            int moduleWidth = Width / (count + 2 * QuietZone);
            if (moduleWidth < 1) moduleWidth = Width / count;
            if (moduleWidth < 1)
                throw new Exception("EGENERATE_IMAGE-2: Image size specified not large enough to draw image. (Bar size determined to be less than 1 pixel)");

            var bitmap = new Bitmap(Width, Height);
            using (var g = Graphics.FromImage(bitmap))
            using (var bar = new SolidBrush(ForeColor))
            using (var font = new Font(FontFamily.GenericSansSerif, 10f))
            {
                g.Clear(BackColor);
                int barHeight = IncludeLabel ? Math.Max(1, Height - font.Height) : Height;
                int left = (Width - count * moduleWidth) / 2;
                for (int x = 0; x < count; x++)
                    if (modules[x, 0]) g.FillRectangle(bar, left + x * moduleWidth, 0, moduleWidth, barHeight);
                if (IncludeLabel)
                {
                    var format = new StringFormat
                    {
                        Alignment = Alignment == AlignmentPositions.LEFT ? StringAlignment.Near
                            : Alignment == AlignmentPositions.RIGHT ? StringAlignment.Far : StringAlignment.Center
                    };
                    g.DrawString(StringToEncode, font, bar, new RectangleF(0, barHeight, Width, Height - barHeight), format);
                }
            }
            image = bitmap;
            return bitmap;
        }

        /// <summary>Writes the image of the latest Encode to a file in the given format.</summary>
        public void SaveImage(string Filename, SaveTypes FileType)
        {
            if (image == null) throw new InvalidOperationException("SaveImage: nothing has been encoded yet.");
            ImageFormat format;
            switch (FileType)
            {
                case SaveTypes.JPG: format = ImageFormat.Jpeg; break;
                case SaveTypes.BMP: format = ImageFormat.Bmp; break;
                case SaveTypes.PNG: format = ImageFormat.Png; break;
                case SaveTypes.GIF: format = ImageFormat.Gif; break;
                case SaveTypes.TIFF: format = ImageFormat.Tiff; break;
                default: throw new ArgumentException("SaveImage: no image format given (" + FileType + ").");
            }
            // Through a managed file call, so that Mono's path mapping applies to the file name.
            using (var data = new MemoryStream())
            {
                image.Save(data, format);
                File.WriteAllBytes(Filename, data.ToArray());
            }
        }

        static BarcodeFormat Format(TYPE type)
        {
            switch (type)
            {
                case TYPE.CODE128: case TYPE.CODE128A: case TYPE.CODE128B: case TYPE.CODE128C: return BarcodeFormat.CODE_128;
                case TYPE.CODE39: case TYPE.CODE39Extended: case TYPE.LOGMARS: return BarcodeFormat.CODE_39;
                case TYPE.CODE93: return BarcodeFormat.CODE_93;
                case TYPE.EAN13: case TYPE.JAN13: case TYPE.BOOKLAND: return BarcodeFormat.EAN_13;
                case TYPE.EAN8: return BarcodeFormat.EAN_8;
                case TYPE.UPCA: return BarcodeFormat.UPC_A;
                case TYPE.UPCE: return BarcodeFormat.UPC_E;
                case TYPE.ITF14: case TYPE.Interleaved2of5: return BarcodeFormat.ITF;
                case TYPE.Codabar: return BarcodeFormat.CODABAR;
                case TYPE.MSI_Mod10: return BarcodeFormat.MSI;
                default: throw new NotSupportedException("Barcode type " + type + " is not supported.");
            }
        }

        // Luhn sum: from the right, every other digit (the last one first) is doubled.
        static string MsiCheckDigit(string digits)
        {
            int sum = 0;
            for (int i = 0; i < digits.Length; i++)
            {
                int d = digits[digits.Length - 1 - i] - '0';
                if (d < 0 || d > 9) throw new ArgumentException("MSI encodes digits only: " + digits);
                if (i % 2 == 0) d = d * 2 > 9 ? d * 2 - 9 : d * 2;
                sum += d;
            }
            return ((10 - sum % 10) % 10).ToString();
        }
    }
}
