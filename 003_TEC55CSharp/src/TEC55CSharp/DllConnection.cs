/*
 * Declares the native entry points of TEC-55.dll as static extern methods, so the Tec55 form can
 * drive the device through plain static calls. The runtime loads the DLL by name on the first call
 * to any of these methods. If the DLL cannot be found, that call throws DllNotFoundException. The
 * form calls OpenTec55 and then Reset at start. While the device is open, it sends display,
 * keyboard and card settings as int values, mostly 1 or 0. It calls CloseTec55 when leaving.
 */
using System.Runtime.InteropServices;

namespace TEC55CSharp
{
    public class DllConnection
    {

        [DllImport("TEC-55.dll")]
        public static extern void _SetLigDisplay(int ligth);
        [DllImport("TEC-55.dll")]
        public static extern int TECResultado();
        [DllImport("TEC-55.dll")]
        public static extern void OpenTec55();
        [DllImport("TEC-55.dll")]
        public static extern void SetSeriesNumberUsbIP(string sn);
        /// <summary>
        /// The bool returns here use default marshaling: a 4-byte Win32 BOOL, where any non-zero
        /// value becomes true.
        /// </summary>
        [DllImport("TEC-55.dll")]
        public static extern bool IsOpenUsbIP();
        [DllImport("TEC-55.dll")]
        public static extern int InternetTec();
        [DllImport("TEC-55.dll")]
        public static extern int GetStateChip();
        [DllImport("TEC-55.dll")]
        public static extern bool LockUsbIP();
        [DllImport("TEC-55.dll")]
        public static extern int GetTecInterface();
        [DllImport("TEC-55.dll")]
        public static extern int InternalBuffer();
        [DllImport("TEC-55.dll")]
        public static extern int DefaultUsbIP();
        [DllImport("TEC-55.dll")]
        public static extern int TestaTransfer();
        [DllImport("TEC-55.dll")]
        public static extern int LiberarDadosBuffer();
        [DllImport("TEC-55.dll")]
        public static extern bool GetLigDisplay();
       
      
        [DllImport("TEC-55.dll")]
        public static extern void LineFeed();
        [DllImport("TEC-55.dll")]
        public static extern void FormFeed();
        [DllImport("TEC-55.dll")]
        public static extern void GoTo(int x);
        [DllImport("TEC-55.dll")]
        public static extern void GoToXY(int x, int y);
        [DllImport("TEC-55.dll")]
        public static extern void CarRet();
        [DllImport("TEC-55.dll")]
        public static extern void BackSpace();
        [DllImport("TEC-55.dll")]
        public static extern void DispChar(char ch);

        /// <summary>
        /// No CharSet is set, so the array is marshaled with the default ANSI setting, one byte per
        /// element, and only a pointer crosses over. DispStr gets no length argument.
        /// </summary>
        [DllImport("TEC-55.dll")]
        public static extern void DispStr(char[] txt);
        /// <summary>
        /// The form passes num_bytes equal to its array length, 50, with x 25 and y 16.
        /// </summary>
        [DllImport("TEC-55.dll")]
        public static extern void DispGraph(int num_bytes, char[] dados, int x, int y);
      
        [DllImport("TEC-55.dll")]
        public static extern void Contraste(int valor);
        [DllImport("TEC-55.dll")]
        public static extern void Reset();
        [DllImport("TEC-55.dll")]
        public static extern void CloseTec55();

        /// <summary>
        /// One call sets both values, so the form keeps each in its own field and resends the pair
        /// whenever either checkbox changes.
        /// </summary>
        [DllImport("TEC-55.dll")]
        public static extern void SetEcho(int echo, int echoS);
        [DllImport("TEC-55.dll")]
        public static extern void SetCursorON(int echo);
        [DllImport("TEC-55.dll")]
        public static extern void SetFontExtendida(int os);
        [DllImport("TEC-55.dll")]
        public static extern void SetNumL(int nl);
        [DllImport("TEC-55.dll")]
        public static extern void SetCapsL(int cl);
        [DllImport("TEC-55.dll")]
        public static extern void BeepOn(int status);
        [DllImport("TEC-55.dll")]
        public static extern void BeepKeyOn(int status);
        [DllImport("TEC-55.dll")]
        public static extern void SetAutoRepeat(int status);
        [DllImport("TEC-55.dll")]
        public static extern void SetCard(int status);

    }
}
