using System.Runtime.InteropServices;

namespace Talbevan.Eclipse.Devices
{
    /// <summary>
    /// Slot selectors passed as a single byte. Each slot has an IFD value ending in 0 and an ICC
    /// value ending in 1; for example, SAM2 uses 0xB0 to activate and 0xB1 to transmit.
    /// </summary>
    public enum SmartCardControl
    {
        IFD_CTR_SIM = 0x00,
        ICC_CTR_SIM = 0x01,
        IFD_CTR_SAM1 = 0xA0,
        ICC_CTR_SAM1 = 0xA1,
        IFD_CTR_SAM2 = 0xB0,
        ICC_CTR_SAM2 = 0xB1,
        IFD_CTR_SAM3 = 0xC0,
        ICC_CTR_SAM3 = 0xC1,
        IFD_CTR_SAM4 = 0xD0,
        ICC_CTR_SAM4 = 0xD1
    }

    /// <summary>
    /// Wraps the SmartNet.dll reader through its Smt_* entry points. MT_OK (0) means success.
    /// </summary>
    public class SmartCard
    {
        /// <summary>
        /// This constant has the same value, 170, as SMT_NO_ERROR, so a result of 170 matches both
        /// names.
        /// </summary>
        public const int SMT_ERROR_KIND = 170; /// 면허 사용자가 보낸 데이터와 에코된 데이타가 다릅니다.!!
        public const int SMT_UNIDENTIFIED_ERROR = 199; /// 정의 되지 않는 메시지!!
        public const int SMT_SETUP_RS232_ERROR = 150; /// RS232 초기 상태 설정시의 에러.!!
        public const int SMT_WRITRE_RS232_ERROR = 151; /// 명령 쓰기 에러..!!
        public const int SMT_RXEVENT_TIMEOUT = 152; /// Receive 이벤트 타임 아우트.!!
        public const int SMT_TXEVENT_TIMEOUT = 153; /// Transmit 이벤트 타임 아우트.!!
        public const int SMT_THREADCREATE_ERROR = 154; /// Thread 생성 실패!!.
        public const int SMT_RS232_ALEADY_OPENED = 155; /// RS232 가 이미 열려 있슴.!!.
        public const int SMT_RS232_OPEN_ERROR = 156; /// RS232 오픈 실패.!!
        public const int SMT_DRIVER_OPEN_ERROR = 157; /// MTDRIVER.DLL의  DLL open 실패!!.
        public const int SMT_IOCTL_SELECT_ERROR = 158; /// SAM 슬롯에 카드가 없습니다!!.
        public const int SMT_IOCTL_DESELECT_ERROR = 159; /// 이미 SAM 슬롯에 카드가 열러 있슴.
        public const int SMT_CARD_NOT_EXIST = 160; /// SIM 슬롯에 카드가 인식 안됨..!!
        public const int SMT_NO_ERROR = 170; /// 정상에 사용자 데이터와 에코 데이터가 동일!!
        public const int SMT_EDC_ERROR_1 = 171; /// 시리얼 통신 중 LRC에러.!!
        public const int SMT_UNKOWN_BLOCK = 172; /// 카트가 보낸 데이타의 PCB BYTE가 잘못 ?
        public const int SMT_BLOCKFRAMELEN_FF = 173; /// 카드가 보낸 데이타가 255 BYTE가 넘지 않는데 0xff?.
        public const int SMT_INVALIDE_PCBVALUE = 174; /// 카드가 보낸, R-BLOCK 인데 PCB의 규약이 맞지 않는경우?.
        public const int SMT_WRONG_SEQUENCENUMBER = 175; /// R-BLOCK NACK을 받을 경우, PCBBYTE를 20으로 시작?.
        public const int SMT_NAD_ERROR_I = 176; /// 카드가 보낸, 에코 데이타중 NAD BYTE가 다릅니다?.
        public const int SMT_LEN_ERROR = 177; /// 카드가 보낸, 에코 데이타중 LEN BYTE가 다릅니다?.
        public const int SMT_WTX_LEN_ERROR = 178; /// 카드가 보낸, WTX요청의 LEN BYTE가 1이 아닙니다?.
        public const int SMT_IFS_LEN_ERROR = 179; /// 카드가 보낸, IFS요청의 LEN BYTE가 1이아닙니다?.
        public const int SMT_NAD_ERROR_S = 183; /// 카드가 보낸, 에코 데이타중 NAD BYTE가 다릅니다?.
        public const int SMT_NAD_ERROR_R = 184; /// 카드가 보낸, 에코 데이타중 NAD BYTE가 다릅니다?.
        public const int SMT_EDC_ERROR_5 = 185; /// 통신 중 카드가 보낸데이타의 에러체크.!!
        public const int SMT_EDC_ERROR_6 = 186; /// 통신 중 카드가 보낸데이타의 에러체크?!!
        public const int SMT_EDC_ERROR_7 = 187; /// 통신 중 카드가 보낸데이타의 에러체크?!!
        public const int SMT_IFS_REQVAL_ERROR = 188; /// 카드가 보낸, IFS BYTE의 값이 요청값과 틀림.!!
        public const int SMT_EDC_ERROR_9 = 189; /// 통신 중 카드가 보낸데이타의 에러체크?!!
        public const int SMT_EDC_ERROR_0 = 190; /// 통신 중 카드가 보낸데이타의 에러체크?!!

        public const int SMT_CWT_TIMEOUT = 251;

        public const int MT_OK = 0;
        public const int MT_ERROR = (-1);
        public const int MAX_IFDCMD_LENGTH = 10;
        public const int MAX_ICCCMD_LENGTH = 1024;
        /// <summary>
        /// APDU commands up to this length can be sent; responses use up to MAX_RESPONSE_LENGTH.
        /// </summary>
        public const int MAX_COMMAND_LENGTH = 1024; /// APDU으로 보낼 수 있는 명령 최대길이
        public const int MAX_RESPONSE_LENGTH = 2048;

        [DllImport("SmartNet.dll", EntryPoint = "Smt_DeActivateIFD", SetLastError = true)]
        static extern int DeActivateIFD(byte IFD_Control);

        [DllImport("SmartNet.dll", EntryPoint = "Smt_ActivateIFD", SetLastError = true)]
        static extern int ActivateIFD(byte IFD, byte[] ATR, ref int ATRByte);

        [DllImport("SmartNet.dll", EntryPoint = "Smt_Close", SetLastError = true)]
        static extern int Close();

        [DllImport("SmartNet.dll", EntryPoint = "Smt_TransmitAPDU", SetLastError = true)]
        static extern int TransmitAPDU(byte[] APDU, byte ICC_Control, int apduLength, byte[] r_APDU, ref int rByte);
        [DllImport("SmartNet.dll", EntryPoint = "Smt_Open", SetLastError = true)]
        static extern int Open();

        public SmartCard()
        {

        }

        public int Smt_DeActivateIFD(SmartCardControl IFD_Control)
        {
            return DeActivateIFD((byte)IFD_Control);
        }
        /// <summary>
        /// ATR must already be allocated by the caller. ATRByte returns the number of ATR bytes the
        /// driver wrote.
        /// </summary>
        public int Smt_ActivateIFD(SmartCardControl IFD, byte[] ATR, ref int ATRByte)
        {
            return ActivateIFD((byte)IFD, ATR, ref ATRByte);
        }

        /// <summary>
        /// apduLength gives the number of bytes of APDU to send. r_APDU must have room for the
        /// response, up to MAX_RESPONSE_LENGTH, and rByte returns the response length.
        /// </summary>
        public int Smt_TransmitAPDU(byte[] APDU, SmartCardControl ICC_Control, int apduLength, byte[] r_APDU, ref int rByte)
        {
            return TransmitAPDU(APDU, (byte)ICC_Control, apduLength, r_APDU, ref rByte);
        }

        public int Smt_Close()
        {
            return Close();
        }

        public int Smt_Open()
        {
            return Open();
        }
    }
}
