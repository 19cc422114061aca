/*
 * Tests the device and system wrappers by feeding the drivers through files named in environment
 * variables. Input writes scanner, card or bitmap data to a file, and Printed captures printer
 * output, one line per call. Each test opens a device, calls it, closes it, and compares result
 * codes and unpacked strings, which keep their null padding until trimmed. Environment variables
 * and driver state are shared by the whole process, so every test belongs to the Drivers
 * collection and runs alone.
 */
using System;
using System.IO;
using System.Linq;
using Talbevan.Eclipse.Devices;
using Talbevan.Eclipse.System;
using Xunit;

// The drivers keep their state in the process, so these tests run one after another.
[CollectionDefinition("Drivers", DisableParallelization = true)]
public class DriversCollection { }

[Collection("Drivers")]
public class DeviceTests
{
    /// <summary>
    /// Writes the text to a new temporary file, points the named variable at it, and returns the
    /// path. A later test that sets the same variable replaces the earlier file for the whole
    /// process.
    /// </summary>
    static string Input(string variable, string text)
    {
        string path = Path.GetTempFileName();
        File.WriteAllText(path, text);
        Environment.SetEnvironmentVariable(variable, path);
        return path;
    }

    /// <summary>
    /// The output variable is set before print runs, and the file is read only after the action
    /// returns. Prt_Close inside the action has therefore run, so every line is in the file.
    /// </summary>
    static string[] Printed(Action print)
    {
        string path = Path.GetTempFileName();
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_OUT", path);
        print();
        return File.ReadAllLines(path);
    }

    /// <summary>
    /// One line per track, in order 1, 2, 3. Track 1 starts with '%' and tracks 2 and 3 with ';'.
    /// From track 2's "=2512…" the tests expect year "25" and then month "12".
    /// </summary>
    const string Card = "%B9410123456789012^HONG/GILDONG^2512101?\n;9410123456789012=25121010000000?\n;011234567890=123?\n";

    [Fact]
    public void ScannerReadsBarcodeWithItsType()
    {
        var scanner = new KtBarcode();
        string data = "", typeName = "", info = "";
        int type = 0, length = 0;
        // One newline-ended barcode line. The expected length 13 is its digit count, and the
        // expected type name is EAN-13.
        Input("IXROTO_BARCODE_IN", "8801234567893\n");
        Assert.Equal(0, scanner.Bar_ScannerOpen());
        Assert.Equal(0, scanner.Bar_GetScannerInfo(ref info));
        Assert.Equal(0, scanner.Bar_StartScan(ref type, ref length, ref data, false));
        Assert.Equal(0, scanner.Bar_GetBarcodeTypeAsString(type, ref typeName));
        Assert.Equal(0, scanner.Bar_ScannerClose());
        Assert.Equal("8801234567893", data.TrimEnd('\0'));
        Assert.Equal(13, length);
        Assert.Equal("EAN-13", typeName.TrimEnd('\0'));
        // The unpacking keeps the buffer's length: one char a byte, trailing zeros kept.
        Assert.Equal(1024, info.Length);
        // StartsWith works on the untrimmed string because the padding is all at the end.
        Assert.StartsWith("KT barcode scanner", info);
    }

    [Fact]
    public void ScanWithoutBarcodeGivesReadFailure()
    {
        var scanner = new KtBarcode();
        // Bar_StartScan assigns psDecodeData whatever its result, so this starting value is
        // replaced; only the code is checked.
        string data = "kept";
        int type = 0, length = 0;
        // An empty input file is expected to give ERROR_BAR_READFAIL, 113.
        Input("IXROTO_BARCODE_IN", "");
        scanner.Bar_ScannerOpen();
        Assert.Equal(KtBarcode.ERROR_BAR_READFAIL, scanner.Bar_StartScan(ref type, ref length, ref data, false));
        scanner.Bar_ScannerClose();
    }

    [Fact]
    public void CardReaderGivesTracksAndCardFieldsInOrder()
    {
        var msr = new Msr();
        string t1 = "", t2 = "", t3 = "", num = "", yy = "", mm = "", other = "";
        Input("IXROTO_MSR_IN", Card);
        Assert.Equal(0, msr.Msr_CardOpen(0));
        Assert.Equal(0, msr.Msr_ReadTrack23Data(ref t2, ref t3));
        Assert.Equal(";9410123456789012=25121010000000?", t2.TrimEnd('\0'));
        Assert.Equal(";011234567890=123?", t3.TrimEnd('\0'));
        // Takes the card number and expiry from track 2, e.g. "9410123456789012=2512…" gives
        // number 9410123456789012, year 25 and month 12. Track 3 goes into other.
        Assert.Equal(0, msr.Msr_ReadTrackData(ref t2, ref num, ref yy, ref mm, ref other));
        Assert.Equal(new[] { "9410123456789012", "25", "12", ";011234567890=123?" },
                     new[] { num, yy, mm, other }.Select(s => s.TrimEnd('\0')));
        Assert.Equal(0, msr.Msr_ReadTrackDataOEM12(ref t1, ref t2, ref yy, ref mm, ref num));
        Assert.Equal(new[] { "%B9410123456789012^HONG/GILDONG^2512101?", "25", "12", "9410123456789012" },
                     new[] { t1, yy, mm, num }.Select(s => s.TrimEnd('\0')));
        Assert.Equal(0, msr.Msr_CardClose());
    }

    [Fact]
    public void CardReaderErrorLeavesStringsAsTheyWere()
    {
        var msr = new Msr();
        string t1 = "before1", t2 = "before2";
        // The first line lacks the '%' that track 1 starts with, so track 1 is refused. Unlike the
        // scanner wrapper, both ref strings must keep their old values after this error.
        Input("IXROTO_MSR_IN", "no sentinel\n;1=2512?\n");
        msr.Msr_CardOpen(0);
        Assert.Equal(Msr.MSR_DONOTSUPPORTCARD_TRACK1, msr.Msr_ReadTrack12Data(ref t1, ref t2));
        msr.Msr_CardClose();
        Assert.Equal("before1", t1);
        Assert.Equal("before2", t2);
    }

    [Fact]
    public void ByteToCharTurnsCarriageReturnIntoLineBreakPair()
    {
        char[] chars = new char[6];
        // Byte 13 becomes the pair '\n', '\r', so three bytes fill four chars. The fourth input
        // byte lies past the count of 3, and the last two chars stay zero.
        new Msr().Msr_ByteToChar(new byte[] { 65, 13, 66, 0 }, chars, 3);
        Assert.Equal(new[] { 'A', '\n', '\r', 'B', '\0', '\0' }, chars);
    }

    [Fact]
    public void PrinterPrintsTextBarcodeAndBitmapWithoutTrailingBytes()
    {
        var printer = new Printer();
        // Only the temporary file is needed, so the variable name is a throwaway. The test expects
        // the printer to accept any existing file as a bitmap and log its path.
        string bitmap = Input("UNUSED", "BM-image");
        string[] lines = Printed(() =>
        {
            Assert.Equal(0, printer.Prt_Open());
            Assert.Equal(0, printer.Prt_PrintText("합계 11,000", TextStyle.TEXT_FONT_BOLD | TextStyle.TEXT_ALIGN_CENTER));
            Assert.Equal(0, printer.Prt_PrintText("A", TextStyle.Normal));
            Assert.Equal(0, printer.Prt_PrintBarcode("8801234567893", 60, 2, BarcodeStyle.EAN13, BarcodeHRIStyle.HRI_DOWNSIDE));
            Assert.Equal(0, printer.Prt_PrintBitmap(bitmap));
            Assert.Equal(Printer.PRT_BITMAP_OPEN_FAIL, printer.Prt_PrintBitmap(bitmap + ".missing"));
            Assert.Equal(0, printer.Prt_LineFeed(10));
            Assert.Equal(0, printer.Prt_Close());
        });
        // The expected log records BOLD|ALIGN_CENTER as style=6, EAN13 as system=2 and
        // HRI_DOWNSIDE as hri=2. The failed bitmap call has no line, and the feed is counted in
        // dots.
        Assert.Equal(new[] {
            "[PRT] OPEN",
            "[PRT] TEXT style=6 합계 11,000",
            "[PRT] TEXT style=0 A",
            "[PRT] BARCODE system=2 height=60 width=2 hri=2 8801234567893",
            "[PRT] BITMAP " + bitmap,
            "[PRT] FEED 10 dots",
            "[PRT] CLOSE" }, lines);
    }

    [Theory]
    [InlineData("1", "0", true, false, true, false)]
    [InlineData("0", "1", false, true, false, true)]
    [InlineData("7", "7", true, true, true, true)]
    public void PrinterStateMapsOnlyZeroAndOne(string paper, string temper, bool start, bool startTemper, bool paperIs, bool temperIs)
    {
        var printer = new Printer();
        // Each row starts the flags at chosen values. The row with 7 expects values other than 0
        // and 1 to leave the starting values in place.
        var status = new Printer.PRT_STATUS { paper = start, temper = startTemper };
        bool blPaper = start, blTemper = startTemper;
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_PAPER", paper);
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_TEMPER", temper);
        try
        {
            printer.Prt_Open();
            Assert.Equal(0, printer.Prt_CheckStatus(ref status));
            Assert.Equal(0, printer.Prt_CheckPaper(ref blPaper));
            Assert.Equal(0, printer.Prt_CheckHeadTemper(ref blTemper));
            printer.Prt_Close();
        }
        finally
        {
            // Clears both variables even when an assertion inside fails, so later tests see them
            // unset.
            Environment.SetEnvironmentVariable("IXROTO_PRINTER_PAPER", null);
            Environment.SetEnvironmentVariable("IXROTO_PRINTER_TEMPER", null);
        }
        Assert.Equal(new[] { paperIs, temperIs, paperIs, temperIs }, new[] { status.paper, status.temper, blPaper, blTemper });
    }

    [Fact]
    public void SmartCardAnswersAtrAndApdu()
    {
        var card = new SmartCard();
        byte[] atr = new byte[64], response = new byte[SmartCard.MAX_RESPONSE_LENGTH];
        int atrLength = 0, responseLength = 0;
        byte[] apdu = { 0x00, 0xA4, 0x04, 0x00, 0x02, 0x3F, 0x00 };
        Assert.Equal(0, card.Smt_Open());
        // Sent before activation, so no card is present yet.
        Assert.Equal(SmartCard.SMT_CARD_NOT_EXIST, card.Smt_TransmitAPDU(apdu, SmartCardControl.ICC_CTR_SAM1, apdu.Length, response, ref responseLength));
        Assert.Equal(0, card.Smt_ActivateIFD(SmartCardControl.IFD_CTR_SAM1, atr, ref atrLength));
        Assert.Equal(0x3B, atr[0]);
        Assert.True(atrLength > 2);
        Assert.Equal(0, card.Smt_TransmitAPDU(apdu, SmartCardControl.ICC_CTR_SAM1, apdu.Length, response, ref responseLength));
        // The expected response is the APDU's last two bytes followed by 0x90 0x00.
        Assert.Equal(new byte[] { 0x3F, 0x00, 0x90, 0x00 }, response.Take(responseLength));
        Assert.Equal(0, card.Smt_DeActivateIFD(SmartCardControl.IFD_CTR_SAM1));
        Assert.Equal(0, card.Smt_Close());
    }

    [Fact]
    public void SystemGettersUnpackDriverText()
    {
        var system = new MDTSystem();
        string text = "";
        Assert.Equal(0, system.GetManufacturer(ref text));
        // The string keeps its full 128-char buffer length, padded with zeros, like the 1024-char
        // scanner info.
        Assert.Equal(128, text.Length);
        Assert.Equal("Talbevan (stand-in)", text.TrimEnd('\0'));
        Assert.Equal(0, system.GetOsVersion(ref text));
        // On Unix the text must start with "Linux"; elsewhere the prefix is empty and the check
        // always passes.
        Assert.StartsWith(Environment.OSVersion.Platform == PlatformID.Unix ? "Linux" : "", text);
        Assert.Equal(0, system.GetSerialNumber(ref text));
        Assert.Equal(Environment.MachineName, text.TrimEnd('\0'));
        // Neither call has a result to check; the test only requires that they return without
        // throwing.
        system.SystemReset();
        new Beep().Beep_On(100, 100);
    }
}
