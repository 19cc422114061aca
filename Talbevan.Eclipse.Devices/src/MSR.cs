/*
 * Wraps the magnetic stripe functions in MsrNet.dll. Each read method allocates fixed-size char
 * buffers, calls the native reader, and returns at once with the native code if it is nonzero,
 * leaving the ref strings untouched. On success, each track buffer is turned into UTF-16 bytes,
 * and its first MAX_TRACKn_DATA_LEN bytes are re-widened by Msr_ByteToChar, which also expands
 * each byte 13 into the pair '\n','\r'. Card number, year and month fields skip that expansion and
 * use a plain byte-per-char loop. The class itself holds no state; open and close go straight to
 * the native side.
 */
using System;
using System.Text;
using System.Runtime.InteropServices;

namespace Talbevan.Eclipse.Devices
{
    public class Msr
    {
        /// <summary>
        /// Public value kept with the error codes; no method in this class uses it.
        /// </summary>
        public const int UM_MSR_READ = 1034;
        /// <summary>
        /// Per-track byte counts that get converted. Each track buffer is allocated with 10 extra
        /// chars, so track 1 is 89, track 2 is 50 and track 3 is 117 chars long.
        /// </summary>
        const int MAX_TRACK1_DATA_LEN = 79;
        const int MAX_TRACK2_DATA_LEN = 40;
        const int MAX_TRACK3_DATA_LEN = 107;
        /// <summary>
        /// Native status codes in the 70–90 range. Zero is treated as success by every read method
        /// below.
        /// </summary>
        public const int MSR_OPEN_NO_HWND = 70; /// 메인 윈도 핸들이 유효하지 않습니다.
        public const int MSR_OPEN_ALREADY = 71; /// 이미 시리얼포트가 오픈되어 있습니다.
        public const int MSR_OPEN_ALREADY_EXT = 72; /// 이미 시리얼포트가 오픈되어 있습니다.(EX)
        public const int MSR_READ_THREAD_CREATE_ERROR = 73; /// MSR 수신 스레드 생성 실패입니다.
        public const int MSR_DEVICE_HANDLE_CREATE_ERROR = 74; /// MSR 디바이스 핸들 생성 실패입니다.
        public const int MSR_HANDLE_CLOSE_ALEADY = 75; /// 이미 시리얼포트가 닫혀 있습니다.
        public const int MSR_CLOSE_PORT_ERROR = 76; /// 시리얼포트를 닫을 때 에러가 발생하였습니다.
        public const int MSR_HANDLE_INVALID = 77; /// 시리얼포트 핸들이 유효하지 않습니다.
        public const int MSR_READ_DATA_FAIL = 78; /// 카드 데이터 읽기 실패입니다.
        public const int MSR_READ_TRACK2_DATA_ERROR = 79; /// 트랙2 데이타 읽는 도중 에러가 발생하였습니다.
        public const int MSR_READ_TRACK2_LENGTH_ERROR = 80; /// 트랙2의 길이가 너무 짧습니다.
        public const int MSR_DONOTSUPPORTCARD_TRACK2 = 81; /// 트랙2의 첫 번째 글자가 ';'이 아닙니다.
        public const int MSR_INVALID_TRACK2_DATA = 82; /// 트랙2 데이타 아닙니다.
        public const int MSR_DONOTSUPPORTCARD_TRACK3 = 83; /// 트랙3의 첫 번째 글자가 ';'이 아닙니다.
        public const int MSR_READ_TRACK3_LENGTH_ERROR = 84; /// 트랙3의 길이가 너무 짧습니다.
        public const int MSR_DONOTSUPPORTCARD_TRACK2TRACK3 = 85; /// 트랙2의 첫 번째 글자가 ';'이 아닙니다.
        public const int MSR_INVALID_TRACK3_DATA = 86; /// 트랙3 데이타 아닙니다.
        public const int MSR_DONOTSUPPORTCARD_TRACK1 = 87; /// 트랙1의 첫 번째 글자가 '%'이 아닙니다.
        public const int MSR_INVALID_TRACK1_DATA = 88; /// 트랙1 데이타 아닙니다.
        public const int MSR_READ_TRACK1_LENGTH_ERROR = 89; /// 트랙1의 길이가 너무 짧습니다.
        public const int MSR_DONOTSUPPORTCARD_TRACK2TRACK1 = 90; /// 트랙2의 첫 번째 글자가 ';'이 아닙니다.

        /// <summary>
        /// Negative codes for argument errors, with the same values as in the Printer class.
        /// </summary>
        public const int PARAMETER_ERROR = (-1);      /// 인수 에러
        public const int PARAMETER_OUT_OF_BOUND = (-2);    /// 인수의 크기가 맞지 않는 경우
        public const int PARAMETER_NULL = (-3);   /// 인수에 NULL을 넣은 경우

        /// <summary>
        /// Serial port codes 1–9, repeated with the same values in the Printer class.
        /// </summary>
        public const int SERIAL_PORT_OPEN_FAILED = 1;      /// 시리얼포트 오픈 실패
        public const int SERIAL_PORT_ALEADY_OPENED = 2;    /// 이미 시리얼 포트가 열려있습니다.
        public const int SERIAL_PORT_CLOSE_FAILED = 3;     /// 시리얼 포트 닫기 실패
        public const int SERIAL_PORT_SETCOMMSTATE_ERROR = 4;    /// SetCommState 호출 실패
        public const int SERIAL_PORT_SETCOMMTIME_ERROR = 5;    /// SetCommTimeouts 호출 실패
        public const int SERIAL_PORT_ALEADY_CLOSED = 6;    /// 이미 시리얼 포트가 열려있지 않습니다.
        public const int SERIAL_PORT_WRITE_ERROR = 7;   /// 시리얼 포트 쓰기 실패
        public const int SERIAL_PORT_NOT_OPENED = 8;   /// 시리얼 포트가 열려있지 않습니다.
        public const int SERIAL_PORT_READ_ERROR = 9;   /// 시리얼 포트 읽기 실패


        [DllImport("MsrNet.dll", SetLastError = true)]
        static extern int MSR_CardOpen(int hWnd);

        [DllImport("MsrNet.dll", SetLastError = true)]
        static extern int MSR_CardClose();

        [DllImport("MsrNet.dll", SetLastError = true)]
        static extern int MSR_ReadTrack12Data(char[] track1, char[] track2);

        [DllImport("MsrNet.dll", SetLastError = true)]
        static extern int MSR_ReadTrack23Data(char[] track2, char[] track3);

        [DllImport("MsrNet.dll", SetLastError = true)]
        static extern int MSR_ReadTrack1Data(char[] track1);

        [DllImport("MsrNet.dll", SetLastError = true)]
        static extern int MSR_ReadTrack2Data(char[] track2);

        [DllImport("MsrNet.dll", SetLastError = true)]
        static extern int MSR_ReadTrack3Data(char[] track3);

        [DllImport("MsrNet.dll", SetLastError = true)]
        static extern int MSR_ReadTrackData(char[] readData, char[] cardNum, char[] cardYY, char[] cardMM, char[] trackOther);

        [DllImport("MsrNet.dll", SetLastError = true)]
        static extern int MSR_ReadTrackDataOEM12(char[] track1, char[] track2, char[] cardYY, char[] cardMM, char[] cardNum);

        public Msr()
        {
        }

        /// <summary>
        /// Passes the int window handle straight to the native open call.
        /// </summary>
        public int Msr_CardOpen(int hwnd)
        {
            return MSR_CardOpen(hwnd);
        }
        public int Msr_CardClose()
        {
            return MSR_CardClose();
        }
        /// <summary>
        /// Copies the first i_index bytes of byte_A into c_A, one char per byte, using i for the
        /// source and j for the target. Each byte 13 writes two chars, so j runs ahead of i by one
        /// per CR. For example, bytes 41 0D 42 become 'A','\n','\r','B'. c_A must therefore have at
        /// least i_index plus the number of CR bytes slots. Chars after the last one written keep
        /// their previous values.
        /// </summary>
        public void Msr_ByteToChar(byte[] byte_A, char[] c_A, int i_index)
        {
            int i = 0;
            int j = 0;

            while (i < i_index)
            {
                if (byte_A[i] == 13) // "\r"로 변환
                {
                    c_A[j] = '\n';       // 캐리지 리턴 보다  줄 바꾸기로 처리해야 해서 순서를 바꿈.
                    j++;
                    c_A[j] = '\r';
                }
                else
                {
                    c_A[j] = (char)byte_A[i];
                }
                i++;    // byte array의 index
                j++;    // char array의 index
            }

        }

        public int Msr_ReadTrack12Data(ref System.String track1, ref System.String track2)
        {
            // Each track buffer has 10 spare slots for CR expansion.
            char[] temp1 = new char[MAX_TRACK1_DATA_LEN + 10];
            char[] temp2 = new char[MAX_TRACK2_DATA_LEN + 10];
            byte[] bytetemp;
            int result;
            result = MSR_ReadTrack12Data(temp1, temp2);
            if (result != 0) return result;
            UnicodeEncoding convertData = new UnicodeEncoding();
            int nDataSize;
            // Only the first MAX_TRACK1_DATA_LEN chars are encoded, which gives 158 bytes.
            // Msr_ByteToChar then reads just the first 79 of those bytes.
            nDataSize = convertData.GetByteCount(temp1, 0, MAX_TRACK1_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp1, 0, MAX_TRACK1_DATA_LEN, bytetemp, 0);
            // temp1 is the destination as well as the source. This works because its contents were
            // already copied into bytetemp.
            Msr_ByteToChar(bytetemp, temp1, MAX_TRACK1_DATA_LEN);
            nDataSize = convertData.GetByteCount(temp2, 0, MAX_TRACK2_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp2, 0, MAX_TRACK2_DATA_LEN, bytetemp, 0);
            Msr_ByteToChar(bytetemp, temp2, MAX_TRACK2_DATA_LEN);
            // The string spans all 89 chars of temp1, including the spare slots and any NULs.
            track1 = new System.String(temp1);
            track2 = new System.String(temp2);
            return result;

        }

        /// <summary>
        /// Same steps as Msr_ReadTrack12Data, but for tracks 2 and 3, with buffers of 50 and 117
        /// chars.
        /// </summary>
        public int Msr_ReadTrack23Data(ref System.String track2, ref System.String track3)
        {
            char[] temp2 = new char[MAX_TRACK2_DATA_LEN + 10];
            char[] temp3 = new char[MAX_TRACK3_DATA_LEN + 10];
            byte[] bytetemp;
            int result;
            result = MSR_ReadTrack23Data(temp2, temp3);
            // A nonzero native code is returned at once and track2 and track3 are left as the
            // caller passed them.
            if (result != 0) return result;
            UnicodeEncoding convertData = new UnicodeEncoding();
            int nDataSize;
            nDataSize = convertData.GetByteCount(temp2, 0, MAX_TRACK2_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp2, 0, MAX_TRACK2_DATA_LEN, bytetemp, 0);
            Msr_ByteToChar(bytetemp, temp2, MAX_TRACK2_DATA_LEN);
            nDataSize = convertData.GetByteCount(temp3, 0, MAX_TRACK3_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp3, 0, MAX_TRACK3_DATA_LEN, bytetemp, 0);
            Msr_ByteToChar(bytetemp, temp3, MAX_TRACK3_DATA_LEN);
            track2 = new System.String(temp2);
            track3 = new System.String(temp3);

            return result;

        }

        /// <summary>
        /// Single-track form of the same read-convert-expand steps, for track 1 only.
        /// </summary>
        public int Msr_ReadTrack1Data(ref System.String track1)
        {

            char[] temp1 = new char[MAX_TRACK1_DATA_LEN + 10];
            byte[] bytetemp;
            int result;
            result = MSR_ReadTrack1Data(temp1);
            if (result != 0) return result;
            UnicodeEncoding convertData = new UnicodeEncoding();
            int nDataSize;
            nDataSize = convertData.GetByteCount(temp1, 0, MAX_TRACK1_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp1, 0, MAX_TRACK1_DATA_LEN, bytetemp, 0);
            Msr_ByteToChar(bytetemp, temp1, MAX_TRACK1_DATA_LEN);
            track1 = new System.String(temp1);

            return result;

        }

        /// <summary>
        /// Single-track read of track 2. It converts the first 40 chars and expands CRs into the
        /// 50-char buffer.
        /// </summary>
        public int Msr_ReadTrack2Data(ref System.String track2)
        {
            char[] temp2 = new char[MAX_TRACK2_DATA_LEN + 10];
            byte[] bytetemp;
            int result;
            result = MSR_ReadTrack2Data(temp2);
            if (result != 0) return result;
            UnicodeEncoding convertData = new UnicodeEncoding();
            int nDataSize;
            nDataSize = convertData.GetByteCount(temp2, 0, MAX_TRACK2_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp2, 0, MAX_TRACK2_DATA_LEN, bytetemp, 0);
            Msr_ByteToChar(bytetemp, temp2, MAX_TRACK2_DATA_LEN);
            track2 = new System.String(temp2);

            return result;

        }

        /// <summary>
        /// Single-track read of track 3. It converts the first 107 chars and expands CRs into the
        /// 117-char buffer.
        /// </summary>
        public int Msr_ReadTrack3Data(ref System.String track3)
        {
            char[] temp3 = new char[MAX_TRACK3_DATA_LEN + 10];
            byte[] bytetemp;
            int result;
            result = MSR_ReadTrack3Data(temp3);
            if (result != 0) return result;
            UnicodeEncoding convertData = new UnicodeEncoding();
            int nDataSize;
            nDataSize = convertData.GetByteCount(temp3, 0, MAX_TRACK3_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp3, 0, MAX_TRACK3_DATA_LEN, bytetemp, 0);
            Msr_ByteToChar(bytetemp, temp3, MAX_TRACK3_DATA_LEN);
            track3 = new System.String(temp3);

            return result;
        }

        /// <summary>
        /// Reads a track 2 and track 3 pair plus the split-out card number, expiry year and expiry
        /// month. The two track buffers go through CR expansion. The three short fields are
        /// converted over their whole length with no expansion.
        /// </summary>
        public int Msr_ReadTrackData(ref System.String readData, ref System.String cardNum, ref System.String cardYY, ref System.String cardMM, ref System.String trackOther)
        {
            int result;
            int i;
            byte[] bytetemp;
            char[] temp2 = new char[MAX_TRACK2_DATA_LEN + 10];
            char[] temp3 = new char[MAX_TRACK3_DATA_LEN + 10];
            // Fixed sizes of 20 chars for the number and 3 each for year and month. Each resulting
            // string has exactly that length, including trailing NULs.
            char[] tempNum = new char[20];
            char[] tempMM = new char[3];
            char[] tempYY = new char[3];
            // The driver parameter order is readData, cardNum, cardYY, cardMM, trackOther.
            result = MSR_ReadTrackData(temp2, tempNum, tempYY, tempMM, temp3);
            if (result != 0) return result;
            UnicodeEncoding convertData = new UnicodeEncoding();
            int nDataSize;
            nDataSize = convertData.GetByteCount(temp2, 0, MAX_TRACK2_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp2, 0, MAX_TRACK2_DATA_LEN, bytetemp, 0);
            Msr_ByteToChar(bytetemp, temp2, MAX_TRACK2_DATA_LEN);
            readData = new System.String(temp2);

            // The fifth native buffer, temp3, becomes trackOther. It is sized and converted like a
            // track 3 buffer.
            nDataSize = convertData.GetByteCount(temp3, 0, MAX_TRACK3_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp3, 0, MAX_TRACK3_DATA_LEN, bytetemp, 0);
            Msr_ByteToChar(bytetemp, temp3, MAX_TRACK3_DATA_LEN);
            trackOther = new System.String(temp3);

            // The whole 20-char array is encoded, giving 40 bytes, and the loop copies back only
            // the first 20. Byte 13 is not expanded here.
            nDataSize = convertData.GetByteCount(tempNum, 0, tempNum.Length);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(tempNum, 0, tempNum.Length, bytetemp, 0);
            for (i = 0; i < tempNum.Length; i++)
            {
                tempNum[i] = (char)bytetemp[i];
            }
            cardNum = new System.String(tempNum);

            nDataSize = convertData.GetByteCount(tempYY, 0, tempYY.Length);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(tempYY, 0, tempYY.Length, bytetemp, 0);
            // Same byte-per-char copy for the 3-char year buffer, which gives 6 bytes with the
            // first 3 kept.
            for (i = 0; i < tempYY.Length; i++)
            {
                tempYY[i] = (char)bytetemp[i];
            }
            cardYY = new System.String(tempYY);

            nDataSize = convertData.GetByteCount(tempMM, 0, tempMM.Length);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(tempMM, 0, tempMM.Length, bytetemp, 0);
            for (i = 0; i < tempMM.Length; i++)
            {
                tempMM[i] = (char)bytetemp[i];
            }
            cardMM = new System.String(tempMM);

            return result;
        }

        /// <summary>
        /// Variant that reads tracks 1 and 2 plus number, year and month. The native argument order
        /// is track1, track2, cardYY, cardMM, cardNum, which differs from Msr_ReadTrackData.
        /// </summary>
        public int Msr_ReadTrackDataOEM12(ref System.String track1, ref System.String track2, ref System.String cardYY, ref System.String cardMM, ref System.String cardNum)
        {

            int result;
            int i;
            byte[] bytetemp;
            char[] temp1 = new char[MAX_TRACK1_DATA_LEN + 10];
            char[] temp2 = new char[MAX_TRACK2_DATA_LEN + 10];
            char[] tempNum = new char[20];
            char[] tempMM = new char[3];
            char[] tempYY = new char[3];
            result = MSR_ReadTrackDataOEM12(temp1, temp2, tempYY, tempMM, tempNum);
            // On a nonzero native code, none of the five ref strings is assigned.
            if (result != 0) return result;
            UnicodeEncoding convertData = new UnicodeEncoding();
            int nDataSize;
            nDataSize = convertData.GetByteCount(temp1, 0, MAX_TRACK1_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp1, 0, MAX_TRACK1_DATA_LEN, bytetemp, 0);
            Msr_ByteToChar(bytetemp, temp1, MAX_TRACK1_DATA_LEN);
            track1 = new System.String(temp1);

            nDataSize = convertData.GetByteCount(temp2, 0, MAX_TRACK2_DATA_LEN);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(temp2, 0, MAX_TRACK2_DATA_LEN, bytetemp, 0);
            Msr_ByteToChar(bytetemp, temp2, MAX_TRACK2_DATA_LEN);
            track2 = new System.String(temp2);

            // Card number conversion uses the whole 20-char array with no CR expansion, the same
            // as in Msr_ReadTrackData.
            nDataSize = convertData.GetByteCount(tempNum, 0, tempNum.Length);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(tempNum, 0, tempNum.Length, bytetemp, 0);
            for (i = 0; i < tempNum.Length; i++)
            {
                tempNum[i] = (char)bytetemp[i];
            }
            cardNum = new System.String(tempNum);

            nDataSize = convertData.GetByteCount(tempYY, 0, tempYY.Length);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(tempYY, 0, tempYY.Length, bytetemp, 0);
            for (i = 0; i < tempYY.Length; i++)
            {
                tempYY[i] = (char)bytetemp[i];
            }
            cardYY = new System.String(tempYY);

            nDataSize = convertData.GetByteCount(tempMM, 0, tempMM.Length);
            bytetemp = new byte[nDataSize];
            convertData.GetBytes(tempMM, 0, tempMM.Length, bytetemp, 0);
            for (i = 0; i < tempMM.Length; i++)
            {
                tempMM[i] = (char)bytetemp[i];
            }
            cardMM = new System.String(tempMM);

            // At this point result can only be 0, because nonzero values returned earlier.
            return result;


        }
    }
}
