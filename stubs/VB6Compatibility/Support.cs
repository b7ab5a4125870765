// Stand-in for Microsoft.VisualBasic.Compatibility.VB6.Support.ImageToIPicture (the VB6 compatibility
// library, not to be had here). Only that member, which GarreTo.Util.CreateBarCodeFrom...COM calls.
// The real one asks Windows (OleCreatePictureIndirect) for an OLE picture; this one wraps the image in
// an object that answers the IPicture size, type and handle, and refuses what needs a Windows device
// context (Render, SelectPicture, SaveAsFile to an OLE stream).
using System;
using System.Drawing;

namespace Microsoft.VisualBasic.Compatibility.VB6
{
    public sealed class Support
    {
        private Support()
        {
        }

        public static object ImageToIPicture(Image image)
        {
            return image == null ? null : new ImagenOle(image);
        }

        private sealed class ImagenOle : stdole.IPicture
        {
            private const short PICTYPE_BITMAP = 1;
            private readonly Image m_imagen;
            private int m_hpal;

            public ImagenOle(Image imagen)
            {
                m_imagen = imagen;
            }

            public int Handle
            {
                get { return m_imagen is Bitmap ? ((Bitmap)m_imagen).GetHbitmap().ToInt32() : 0; }
            }

            public int hPal
            {
                get { return m_hpal; }
                set { m_hpal = value; }
            }

            public short Type
            {
                get { return PICTYPE_BITMAP; }
            }

            // Medidas OLE en HIMETRIC (centésimas de milímetro).
            public int Width
            {
                get { return (int)Math.Round(m_imagen.Width * 2540.0 / m_imagen.HorizontalResolution); }
            }

            public int Height
            {
                get { return (int)Math.Round(m_imagen.Height * 2540.0 / m_imagen.VerticalResolution); }
            }

            public int CurDC
            {
                get { return 0; }
            }

            public bool KeepOriginalFormat { get; set; }

            public int Attributes
            {
                get { return 0; }
            }

            public void Render(int hdc, int x, int y, int cx, int cy, int xSrc, int ySrc, int cxSrc, int cySrc, IntPtr prcWBounds)
            {
                throw new NotSupportedException("IPicture.Render necesita un contexto de dispositivo de Windows");
            }

            public void SelectPicture(int hdcIn, out int phdcOut, out int phbmpOut)
            {
                throw new NotSupportedException("IPicture.SelectPicture necesita un contexto de dispositivo de Windows");
            }

            public void PictureChanged()
            {
            }

            public void SaveAsFile(IntPtr pstm, bool fSaveMemCopy, out int pcbSize)
            {
                throw new NotSupportedException("IPicture.SaveAsFile necesita un IStream de OLE");
            }

            public void SetHdc(int hdc)
            {
            }
        }
    }
}
