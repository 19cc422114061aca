/*
 * Prints the terminal's six identity strings, each with its result code, then beeps and ends with
 * SystemReset, so the reset comes after all output. One string is reused; each getter replaces it.
 */
using System;
using Talbevan.Eclipse.System;

// Calls every purpose of the system library and prints each result code and value.
class Program
{
    static void Main()
    {
        var system = new MDTSystem();
        string text = "";
        // TrimEnd strips the null padding that fills the string up to its buffer length, 128 chars
        // in the tests.
        Console.WriteLine("GetOsVersion: " + system.GetOsVersion(ref text) + " " + text.TrimEnd('\0'));
        Console.WriteLine("GetTerminalVersion: " + system.GetTerminalVersion(ref text) + " " + text.TrimEnd('\0'));
        Console.WriteLine("GetProductionDate: " + system.GetProductionDate(ref text) + " " + text.TrimEnd('\0'));
        Console.WriteLine("GetDistributor: " + system.GetDistributor(ref text) + " " + text.TrimEnd('\0'));
        Console.WriteLine("GetSerialNumber: " + system.GetSerialNumber(ref text) + " " + text.TrimEnd('\0'));
        Console.WriteLine("GetManufacturer: " + system.GetManufacturer(ref text) + " " + text.TrimEnd('\0'));
        new Beep().Beep_On(100, 200);
        Console.WriteLine("Beep_On: done");
        system.SystemReset();
    }
}
