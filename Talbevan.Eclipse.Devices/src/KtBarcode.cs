/*
 * Wraps the native scanner functions in KtBarcodeW.dll as public instance methods that return the
 * native integer status unchanged. Opening and closing pass straight through. The info, scan and
 * type-name calls each give the native function a fresh char buffer. They then turn that buffer
 * into a string through ArraytoString, which splits each char into its two bytes. The class holds
 * no state, so any call order the device needs is enforced only by the native library.
 */
using System;
using System.Text;
using System.Runtime.InteropServices;

namespace Talbevan.Eclipse.Devices
{
    public class KtBarcode
    {
        /// <summary>
        /// Status codes in the 100–128 range for the caller to compare against the returned int; no
        /// wrapper method in this class checks them itself.
        /// </summary>
        public const int ERROR_BAR_INVALIDHANDLE = 100;					/// 잘못된 포트 디바이스 핸들입니다.
        public const int ERROR_BAR_IOCONTROLFAIL = 101;					/// IO 컨트롤 실패
        public const int ERROR_BAR_INVALIDPARAM = 102;					/// 잘못된 파라매터입니다.
        public const int ERROR_BAR_BUSY = 103;							/// 스캐너가 이미 동작중입니다.
        public const int ERROR_BAR_READYIOFAIL = 104;					/// 스캐너 사용을 위한 초기화동작이 실패하였습니다.
        public const int ERROR_BAR_WAITTIMEOUT = 110;					/// 시간 초과입니다.
        public const int ERROR_BAR_SETTINGMODE = 111;					/// 설정모드에서 에러가 발생하였습니다.
        public const int ERROR_BAR_SCANENDFAIL = 112;					/// 스캔 종료에 실패하였습니다.
        public const int ERROR_BAR_READFAIL = 113;						/// 바코드 읽기에 실패하였습니다.
        public const int ERROR_BAR_POWERONFAIL = 120;					/// 스캐너 전원을 공급하는 과정에서 에러가 발생하였습니다.
        public const int ERROR_BAR_POWEROFFFAIL = 121;					/// 스캐너 전원을 종료하는 과정에서 에러가 발생하였습니다.
        public const int ERROR_BAR_SERIALSELECTFAIL = 122;				/// 시리얼 포트 선택에 실패하였습니다.
        public const int ERROR_BAR_SERIALDESELECTFAIL = 123;			/// 시리얼 포트 선택 해제에 실패하였습니다.
        public const int ERROR_BAR_MODULEWAKEUPFAIL = 124;				/// 스캐너의 Wakeup에 실패하였습니다.
        public const int ERROR_BAR_UART_CLOSEFAIL = 125;				/// UART 디바이스 종료에 실패하였습니다.
        public const int ERROR_BAR_UART_OPENFAIL	= 126;				/// UART 디바이스 핸들 생성에 실패하였습니다.
        public const int ERROR_BAR_UART_SETCOMMSTATE = 127;				/// UART 상태 설정에 실패하였습니다.
        public const int ERROR_BAR_UART_WRITEFAIL = 128;				/// UART 명령어 전송에 실패하였습니다.

        [DllImport("KtBarcodeW.dll", SetLastError = true)]
        private static extern int BAR_ScannerOpen();

        [DllImport("KtBarcodeW.dll", SetLastError = true)]
        private static extern int BAR_ScannerClose();

        [DllImport("KtBarcodeW.dll", SetLastError = true)]
        private static extern int BAR_GetScannerInfo(char[] tcScanInfo);

        [DllImport("KtBarcodeW.dll", SetLastError = true)]
        private static extern int BAR_StartScan(ref int piCodeType, ref int piCodeLength, char[] psDecodeData, int iSound);

        [DllImport("KtBarcodeW.dll", SetLastError = true)]
        private static extern int BAR_GetBarcodeTypeAsString(int BarcodeType, char[] tcCodeType);

        public KtBarcode()
        {
        }
        /// <summary>
        /// Encodes the whole array as UTF-16 little-endian, giving two bytes per char, then copies
        /// the first Arraydata.Length bytes back one per char. For example, a char 0x4241 yields
        /// bytes 41 42, which become the two chars 'A' and 'B'. Bytes from the second half of the
        /// byte array are dropped.
        /// </summary>
        private System.String ArraytoString(char[] Arraydata)
        {
            int i;
            UnicodeEncoding convertData = new UnicodeEncoding();
            int nDataSize;
            nDataSize = convertData.GetByteCount(Arraydata, 0, Arraydata.Length);
            byte[] btArraydata = new byte[nDataSize];
            convertData.GetBytes(Arraydata, 0, Arraydata.Length, btArraydata, 0);
            for (i = 0; i < Arraydata.Length; i++)
            {
                // Overwriting Arraydata in place is fine because btArraydata was filled before the
                // loop starts.
                Arraydata[i] = (char)btArraydata[i];
            }
            // The string keeps the array's full length, including any trailing NUL chars, because
            // the String constructor does not stop at NUL.
            return new System.String(Arraydata);

        }
        public int Bar_ScannerOpen()
        {
            return BAR_ScannerOpen();
        }
        public int Bar_ScannerClose()
        {
            return BAR_ScannerClose();
        }
        public int Bar_GetScannerInfo(ref System.String ScannerInfo)
        {
            int result;
            char[] temp = new char[1024];


            result = BAR_GetScannerInfo(temp);
            // The output string is assigned whatever the native result is, so on failure it holds
            // the converted contents of the buffer, starting from all-NUL chars.
            ScannerInfo = ArraytoString(temp);


            return result;
        }
        public int Bar_StartScan(ref int piCodeType, ref int piCodeLength, ref System.String psDecodeData, bool bSound)
        {
            int result;
            char[] temp = new char[2711];
            int sound = 0;
            // The native side takes an int flag, so true is passed as 1 and false as 0.
            if (bSound == true) sound = 1;

            // The native call fills piCodeType and piCodeLength through the ref parameters. The
            // decoded text goes into temp, which is 2711 chars long.
            result = BAR_StartScan(ref piCodeType, ref piCodeLength, temp, sound);
            psDecodeData = ArraytoString(temp);
            

            return result;
        }
        public int Bar_GetBarcodeTypeAsString(int BarcodeType, ref System.String tcCodeType)
        {
            int result;
            char[] temp = new char[1024];

            result = BAR_GetBarcodeTypeAsString(BarcodeType, temp);
            // Same conversion as the other calls, so the type name comes back padded to 1024
            // chars.
            tcCodeType = ArraytoString(temp);

            return result;
        }
    }
}
