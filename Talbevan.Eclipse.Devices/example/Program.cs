/*
 * Runs each device wrapper through an open, use and close cycle: scanner, then card reader, then
 * printer, then smart card. Every driver result code goes to the console next to any text or bytes
 * that came back. Result codes are printed, not checked, so a failing step does not stop the later
 * ones. Every returned string goes through Clean, and byte buffers are cut to the length the
 * driver reports.
 */
using System;
using Talbevan.Eclipse.Devices;

// Calls every purpose of the device library and prints each result code and value.
class Program
{
    /// <summary>
    /// Drops only trailing null chars. ArraytoString returns the whole buffer with zeros after the
    /// text, e.g. 1024 chars for the scanner info. Nulls inside the text are kept.
    /// </summary>
    static string Clean(string s) { return s.TrimEnd('\0'); }

    static void Main()
    {
        var scanner = new KtBarcode();
        string info = "", data = "", typeName = "";
        int type = 0, length = 0;
        Console.WriteLine("Bar_ScannerOpen: " + scanner.Bar_ScannerOpen());
        Console.WriteLine("Bar_GetScannerInfo: " + scanner.Bar_GetScannerInfo(ref info) + " " + Clean(info));
        // Passing true makes the wrapper send 1 to the driver, which asks it to beep. type and
        // length come back through ref. data is converted even when rc is nonzero, so after a
        // failure it may print as nothing once the zeros are stripped.
        int rc = scanner.Bar_StartScan(ref type, ref length, ref data, true);
        // Turns the numeric type filled by the scan into its name; the result code of this call is
        // not printed.
        scanner.Bar_GetBarcodeTypeAsString(type, ref typeName);
        Console.WriteLine("Bar_StartScan: " + rc + " " + Clean(typeName) + " (" + length + ") " + Clean(data));
        Console.WriteLine("Bar_ScannerClose: " + scanner.Bar_ScannerClose());

        var msr = new Msr();
        // t1, t2, t3 and the field strings are reused across the reads below, so each read
        // overwrites what an earlier one left. The tests expect a failing read to leave the
        // previous text in place.
        string t1 = "", t2 = "", t3 = "", num = "", yy = "", mm = "", other = "";
        Console.WriteLine("Msr_CardOpen: " + msr.Msr_CardOpen(0));
        Console.WriteLine("Msr_ReadTrack1Data: " + msr.Msr_ReadTrack1Data(ref t1) + " " + Clean(t1));
        Console.WriteLine("Msr_ReadTrack2Data: " + msr.Msr_ReadTrack2Data(ref t2) + " " + Clean(t2));
        Console.WriteLine("Msr_ReadTrack3Data: " + msr.Msr_ReadTrack3Data(ref t3) + " " + Clean(t3));
        Console.WriteLine("Msr_ReadTrack12Data: " + msr.Msr_ReadTrack12Data(ref t1, ref t2) + " " + Clean(t1) + " | " + Clean(t2));
        Console.WriteLine("Msr_ReadTrack23Data: " + msr.Msr_ReadTrack23Data(ref t2, ref t3) + " " + Clean(t2) + " | " + Clean(t3));
        // num, yy and mm receive the card number and expiry year and month, and other receives
        // track 3. They are printed month first: yy "25" and mm "12" show as 12/25.
        rc = msr.Msr_ReadTrackData(ref t2, ref num, ref yy, ref mm, ref other);
        Console.WriteLine("Msr_ReadTrackData: " + rc + " card " + Clean(num) + " valid " + Clean(mm) + "/" + Clean(yy) + " track3 " + Clean(other));
        // Fills the same fields from tracks 1 and 2, with num last in the argument list this time;
        // t1 and t2 are overwritten again.
        rc = msr.Msr_ReadTrackDataOEM12(ref t1, ref t2, ref yy, ref mm, ref num);
        Console.WriteLine("Msr_ReadTrackDataOEM12: " + rc + " card " + Clean(num) + " valid " + Clean(mm) + "/" + Clean(yy));
        Console.WriteLine("Msr_CardClose: " + msr.Msr_CardClose());

        var printer = new Printer();
        var status = new Printer.PRT_STATUS();
        bool paper = false, temper = false;
        // Prt_Open comes before Prt_PortOpen and every print call. The end of the block undoes
        // this in reverse: Prt_PortRelease, then Prt_Close.
        Console.WriteLine("Prt_Open: " + printer.Prt_Open());
        Console.WriteLine("Prt_PortOpen: " + printer.Prt_PortOpen());
        Console.WriteLine("Prt_PrinterInit: " + printer.Prt_PrinterInit());
        Console.WriteLine("Prt_SetDensity: " + printer.Prt_SetDensity(3));
        Console.WriteLine("Prt_SetLineSpacing: " + printer.Prt_SetLineSpacing(30));
        // Text styles are flags, so several are combined with |, as in the next two lines.
        Console.WriteLine("Prt_PrintText normal: " + printer.Prt_PrintText("영수증 Receipt", TextStyle.Normal));
        Console.WriteLine("Prt_PrintText bold centre: " + printer.Prt_PrintText("합계 11,000", TextStyle.TEXT_FONT_BOLD | TextStyle.TEXT_ALIGN_CENTER));
        Console.WriteLine("Prt_PrintText double: " + printer.Prt_PrintText("DOUBLE", TextStyle.TEXT_FONT_DOUBLEHEIGHT | TextStyle.TEXT_FONT_DOUBLEWIDTH | TextStyle.TEXT_FONT_UNDERLINE));
        Console.WriteLine("Prt_PrintBarcode: " + printer.Prt_PrintBarcode("8801234567893", 60, 2, BarcodeStyle.EAN13, BarcodeHRIStyle.HRI_DOWNSIDE));
        // The bitmap path comes from IXROTO_BITMAP, or logo.bmp in the current directory when that
        // variable is unset. The tests expect a missing file to give PRT_BITMAP_OPEN_FAIL as a
        // result code.
        Console.WriteLine("Prt_PrintBitmap: " + printer.Prt_PrintBitmap(Environment.GetEnvironmentVariable("IXROTO_BITMAP") ?? "logo.bmp"));
        Console.WriteLine("Prt_LineFeed: " + printer.Prt_LineFeed(10));
        Console.WriteLine("Prt_LineFeedByLine: " + printer.Prt_LineFeedByLine(2));
        Console.WriteLine("Prt_BackFeed: " + printer.Prt_BackFeed(5));
        // Fills both flags of the status struct in one call. The next two calls read each flag on
        // its own into paper and temper.
        rc = printer.Prt_CheckStatus(ref status);
        Console.WriteLine("Prt_CheckStatus: " + rc + " paper " + status.paper + " overheat " + status.temper);
        Console.WriteLine("Prt_CheckPaper: " + printer.Prt_CheckPaper(ref paper) + " " + paper);
        Console.WriteLine("Prt_CheckHeadTemper: " + printer.Prt_CheckHeadTemper(ref temper) + " " + temper);
        Console.WriteLine("Prt_TestPrint: " + printer.Prt_TestPrint());
        Console.WriteLine("Prt_PortRelease: " + printer.Prt_PortRelease());
        Console.WriteLine("Prt_Close: " + printer.Prt_Close());

        var card = new SmartCard();
        // atr holds up to 64 bytes, and response holds the library's maximum response length. The
        // driver reports how much it filled through atrLength and responseLength.
        byte[] atr = new byte[64], response = new byte[SmartCard.MAX_RESPONSE_LENGTH];
        int atrLength = 0, responseLength = 0;
        byte[] apdu = { 0x00, 0xA4, 0x04, 0x00, 0x02, 0x3F, 0x00 };
        Console.WriteLine("Smt_Open: " + card.Smt_Open());
        // The slot must be activated before any APDU; the tests expect a transmit without it to
        // give SMT_CARD_NOT_EXIST. Activation takes the IFD_ value and transmission the ICC_ value
        // for the same slot.
        rc = card.Smt_ActivateIFD(SmartCardControl.IFD_CTR_SAM1, atr, ref atrLength);
        // Only the first atrLength bytes are printed, as hyphen-separated hex. BitConverter throws
        // if atrLength runs past the 64-byte buffer.
        Console.WriteLine("Smt_ActivateIFD: " + rc + " ATR " + BitConverter.ToString(atr, 0, atrLength));
        rc = card.Smt_TransmitAPDU(apdu, SmartCardControl.ICC_CTR_SAM1, apdu.Length, response, ref responseLength);
        Console.WriteLine("Smt_TransmitAPDU: " + rc + " " + BitConverter.ToString(response, 0, responseLength));
        // Deactivates the slot before Smt_Close, in reverse order of opening.
        Console.WriteLine("Smt_DeActivateIFD: " + card.Smt_DeActivateIFD(SmartCardControl.IFD_CTR_SAM1));
        Console.WriteLine("Smt_Close: " + card.Smt_Close());
    }
}
