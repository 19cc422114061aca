/*
 * Exposes the printer functions in PrinterNet.dll and defines the enums used for barcode and text
 * options. Most Printer methods pass their arguments straight through and return the native int.
 * Text and barcode strings get a trailing NUL and are sent as char arrays. Enum values are cast to
 * int for the native call. The status, paper and temperature checks read native int flags and turn
 * them into bools.
 */
using System.Runtime.InteropServices;

namespace Talbevan.Eclipse.Devices
{
    /// <summary>
    /// Values match the native BAR_ constants named in the trailing comments and are cast to int in
    /// Prt_PrintBarcode.
    /// </summary>
    public enum BarcodeStyle
    {
        UPC_A = 0,                     /// #define BAR_UPC_A       0
        UPC_E = 1,                     /// #define BAR_UPC_E       1
        EAN13 = 2,                     /// #define BAR_EAN13       2
        EAN8 = 3,                      /// #define BAR_EAN8        3
        CODE39 = 4,                    /// #define BAR_CODE39      4
        ITF = 5,                       /// #define BAR_ITF         5
        CODABAR = 6,                   /// #define BAR_CODABAR     6
        CODE128A = 7,                  /// #define BAR_CODE128A    7
        CODE128B = 8,                  /// #define BAR_CODE128B    8
        CODE128C = 9,                  /// #define BAR_CODE128C    9
    }

    /// <summary>
    /// Positions for the human-readable text under, over or around the barcode. They are passed to
    /// the native call as int.
    /// </summary>
    public enum BarcodeHRIStyle
    {
        HRI_NONE = 0,                  /// #define BAR_NONE        0
        HRI_UPSIDE = 1,                /// #define BAR_UPSIDE      1
        HRI_DOWNSIDE = 2,              /// #define BAR_DOWNSIDE    2
        HRI_BOTHSIDE = 3,             /// #define BAR_BOTHSIDE    3
    }

    /// <summary>
    /// Bit flags meant to be combined with |. Several names share 0 as the default for their bit.
    /// For example, TEXT_FONT_BOLD | TEXT_ALIGN_CENTER | TEXT_FONT_UNDERLINE is 0x02 + 0x04 + 0x80
    /// = 0x86. Left and right alignment use separate bits, 0x04 and 0x08, for center and right.
    /// </summary>
    public enum TextStyle
    {
        Normal = 0,
        TEXT_FONT_NORMAL = 0,
        TEXT_FONT_A = 0,
        TEXT_FONT_B = 0x01,
        TEXT_FONT_NOBOLD = 0,
        TEXT_FONT_BOLD = 0x02,
        TEXT_ALIGN_LEFT = 0,
        TEXT_ALIGN_CENTER = 0x04,
        TEXT_ALIGN_RIGHT = 0x08,
        TEXT_FONT_NODOUBLEHEIGHT = 0,
        TEXT_FONT_DOUBLEHEIGHT = 0x10,
        TEXT_FONT_NODOUBLEWIDTH = 0,
        TEXT_FONT_DOUBLEWIDTH = 32,
        TEXT_FONT_NOINVERSE = 0,
        TEXT_FONT_INVERSE = 64,
        TEXT_FONT_NOUNDERLINE = 0,
        TEXT_FONT_UNDERLINE = 128
    }

    public class Printer
    {
        /// <summary>
        /// Printer-specific status codes in the 40–49 range.
        /// </summary>
        public const int PRT_FAIL_GET_DEVICE_HANDLE = 40; /// 디바이스(USB) 핸들 획득 실패
        public const int PRT_FAIL_POWER_ON = 41; /// 프린터 전원 on 실패
        public const int PRT_FAIL_SELECT_PRINTER = 42; /// 프린터 인식 실패
        public const int PRT_FAIL_POWER_OFF = 43; /// 프린터 전원 Off 실패
        public const int PRT_SERIAL_PORT_NULL = 44; /// 시리얼포트 번호가 지정되지 않음
        public const int PRT_BITMAP_OPEN_FAIL = 45; /// 비트맵 파일 오픈 실패
        public const int PRT_BITMAP_READ_FAIL = 46; /// 비트맵 파일 읽기 실패
        public const int PRT_BITMAP_NOT_BM = 47; /// 비트맵 파일이 BM이 아님
        public const int PRT_FAIL_CREAT_FILE_BUFFER = 48; /// 파일 버퍼 생성 실패
        public const int PRT_BUFFER_READ_FAIL = 49; /// 버퍼 읽기 실패

        /// <summary>
        /// Negative argument-error codes, with the same values as in Msr.
        /// </summary>
        public const int PARAMETER_ERROR = (-1);      /// 인수 에러
        public const int PARAMETER_OUT_OF_BOUND = (-2);    /// 인수의 크기가 맞지 않는 경우
        public const int PARAMETER_NULL = (-3);   /// 인수에 NULL을 넣은 경우

        /// <summary>
        /// Serial port codes 1–9, identical to those in Msr.
        /// </summary>
        public const int SERIAL_PORT_OPEN_FAILED = 1;      /// 시리얼포트 오픈 실패
        public const int SERIAL_PORT_ALEADY_OPENED = 2;    /// 이미 시리얼 포트가 열려있습니다.
        public const int SERIAL_PORT_CLOSE_FAILED = 3;     /// 시리얼 포트 닫기 실패
        public const int SERIAL_PORT_SETCOMMSTATE_ERROR = 4;    /// SetCommState 호출 실패
        public const int SERIAL_PORT_SETCOMMTIME_ERROR = 5;    /// SetCommTimeouts 호출 실패
        public const int SERIAL_PORT_ALEADY_CLOSED = 6;    /// 이미 시리얼 포트가 열려있지 않습니다.
        public const int SERIAL_PORT_WRITE_ERROR = 7;   /// 시리얼 포트 쓰기 실패
        public const int SERIAL_PORT_NOT_OPENED = 8;   /// 시리얼 포트가 열려있지 않습니다.
        public const int SERIAL_PORT_READ_ERROR = 9;        /// 시리얼 포트 읽기 실패


        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_Close();

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_Open();

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_PortOpen();

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_PortRelease();

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_PrintBarcode(char[] barData, int height, int width, int barcodeSystem, int codeHRI);

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_PrintBitmap(string prtFile);

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_PrinterInit();

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_LineFeed(int n);

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_LineFeedByLine(int line);

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_PrintText(char[] textOut, int option);

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_SetDensity(int density);

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_SetLineSpacing(int lineSpace);

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_TestPrint();

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_CheckStatus(ref PRT_STATUS_TMP status);

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_BackFeed(int n);

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_CheckPaper(ref int iPaper);

        [DllImport("PrinterNet.dll", SetLastError = true)]
        static extern int PRT_CheckHeadTemper(ref int iTemper);



        /// <summary>
        /// Caller-facing status, where each bool is set from a native 1 or 0 flag.
        /// </summary>
        public struct PRT_STATUS
        {

            public bool paper;              /// 프린터 용지 존재유무
            public bool temper;             /// 프린터 헤드부 Overheat 유무
        }

        /// <summary>
        /// Native-layout counterpart of PRT_STATUS, with int fields, because the native call writes
        /// integer flags.
        /// </summary>
        struct PRT_STATUS_TMP
        {
            public int paper;               /// 프린터 용지 존재유무
            public int temper;              /// 프린터 헤드부 Overheat 유무
        }



        public Printer()
        {

        }

        public int Prt_Close()
        {
            return PRT_Close();
        }
        public int Prt_Open()
        {
            return PRT_Open();
        }

        public int Prt_PortOpen()
        {
            return PRT_PortOpen();
        }

        public int Prt_PortRelease()
        {
            return PRT_PortRelease();
        }

        /// <summary>
        /// Appends a NUL terminator before turning the text into a char array, so the native side
        /// can find the end of barData. Height and width are passed on without range checks.
        /// </summary>
        public int Prt_PrintBarcode(string barData, int height, int width, BarcodeStyle barcodeSystem, BarcodeHRIStyle codeHRI)
        {
            barData = barData + '\0';
            char[] sTemp = barData.ToCharArray();
            // The enum arguments are sent as their plain int values.
            return PRT_PrintBarcode(sTemp, height, width, (int)barcodeSystem, (int)codeHRI);
        }

        public int Prt_PrintBitmap(string prtFile)
        {
            // The file path is passed as a string, with no terminator added.
            return PRT_PrintBitmap(prtFile);
        }

        public int Prt_PrinterInit()
        {
            return PRT_PrinterInit();
        }

        public int Prt_LineFeed(int n)
        {
            return PRT_LineFeed(n);
        }

        public int Prt_LineFeedByLine(int line)
        {
            return PRT_LineFeedByLine(line);
        }

        /// <summary>
        /// Adds a NUL terminator in the same way as Prt_PrintBarcode. The TextStyle flags combined
        /// by the caller reach the native call as one int.
        /// </summary>
        public int Prt_PrintText(string textOut, TextStyle option)
        {
            textOut = textOut + '\0';
            char[] Temp = textOut.ToCharArray();
            return PRT_PrintText(Temp, (int)option);
        }

        public int Prt_SetDensity(int density)
        {
            return PRT_SetDensity(density);
        }

        public int Prt_SetLineSpacing(int lineSpace)
        {
            return PRT_SetLineSpacing(lineSpace);
        }

        public int Prt_TestPrint()
        {
            return PRT_TestPrint();
        }

        public int Prt_CheckStatus( ref PRT_STATUS status)
        {
            // The temporary struct starts at 0 for both flags, so fields the native call leaves
            // unwritten read as false.
            PRT_STATUS_TMP tempstatus = new PRT_STATUS_TMP();
            int Result = PRT_CheckStatus(ref tempstatus);
            // Only 1 and 0 are mapped. Any other value leaves the caller's field unchanged.
            if (tempstatus.paper == 1)
                status.paper = true;
            else if (tempstatus.paper == 0)
                status.paper = false;

            if (tempstatus.temper == 1)
                status.temper = true;
            else if (tempstatus.temper == 0)
                status.temper = false;
            // The native result is returned even when the flag values were not mapped.
            return Result;
        }

        public int Prt_BackFeed(int n)
        {
            return PRT_BackFeed(n);
        }

        public int Prt_CheckPaper(ref bool blPaper)
        {
            // Starting at -1 means that if the native call leaves the value unset, or sets
            // anything other than 0 or 1, blPaper keeps the caller's value.
            int paper = -1;
            int iResult;
            iResult = PRT_CheckPaper(ref paper);

            if (paper == 1)
                blPaper = true;
            else if (paper == 0)
                blPaper = false;


            return iResult;

        }

        /// <summary>
        /// Same mapping as Prt_CheckPaper: 1 gives true, 0 gives false, and any other value,
        /// including the initial -1, leaves blTemper as passed in.
        /// </summary>
        public int Prt_CheckHeadTemper(ref bool blTemper)
        {
            int iTemp = -1;
            int iResult;
            iResult = PRT_CheckHeadTemper(ref iTemp);

            if (iTemp == 1)
                blTemper = true;
            else if (iTemp == 0)
                blTemper = false;


            return iResult;
        }



    }
}
