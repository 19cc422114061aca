/*
 * Wraps native entry points in SystemNet.dll that reset the device and read identity strings such
 * as OS and terminal versions, production date, distributor, serial number and manufacturer. Each
 * getter hands a fresh 128-char buffer to its native function, repacks the buffer's contents byte
 * by byte, stores the result in the ref string and returns the native function's integer result
 * unchanged. No state is kept between calls, so they can be made in any order.
 */
using System;
using System.Runtime.InteropServices;
using System.Text;

namespace Talbevan.Eclipse.System
{
    public class MDTSystem
    {
        [DllImport("SystemNet.dll", EntryPoint = "SystemReset", SetLastError = true)]
        static extern void Reset();

        [DllImport("SystemNet.dll", EntryPoint = "GetOsVersion", SetLastError = true)]
        static extern int OsVersion(char[] c_string);

        [DllImport("SystemNet.dll", EntryPoint = "GetTerminalVersion", SetLastError = true)]
        static extern int TerminalVersion(char[] c_string);

        [DllImport("SystemNet.dll", EntryPoint = "GetProductionDate", SetLastError = true)]
        static extern int ProductionDate(char[] c_string); 
        
        [DllImport("SystemNet.dll", EntryPoint = "GetDistributor", SetLastError = true)]
        static extern int Distributor(char[] c_string);

        [DllImport("SystemNet.dll", EntryPoint = "GetSerialNumber", SetLastError = true)]
        static extern int SerialNumber(char[] c_string);

        [DllImport("SystemNet.dll", EntryPoint = "GetManufacturer", SetLastError = true)]
        static extern int Manufacturer(char[] c_string);

        public MDTSystem()
        {
        }

        /// <summary>
        /// Calls the native reset with no arguments and passes no status back to the caller.
        /// </summary>
        public void SystemReset()
        {
            Reset();
        }

        /// <summary>
        /// The ref string is assigned whatever the native call returns, and the native integer is
        /// returned without being checked.
        /// </summary>
        public int GetOsVersion(ref string s_string)
        {
            int lint_ret, z;

            // The native side fills this fixed 128-char buffer, and the repacking below reads only
            // its first 64 chars.
            char[] c_string = new char[128];

            lint_ret = OsVersion(c_string);

            UnicodeEncoding u = new UnicodeEncoding();
            // UTF-16 uses two bytes per char here, so the 128-char buffer yields 256 bytes, in
            // little-endian order because the default constructor is used.
            int encodelen = u.GetByteCount(c_string, 0, c_string.Length);
            Byte[] encodeBytes = new Byte[encodelen];
            u.GetBytes(c_string, 0, c_string.Length, encodeBytes, 0);
            // Each byte becomes its own char, so char z of the result is byte z: a buffer char
            // 0x4241 yields result chars 0x41 then 0x42, and the result always holds 128 chars,
            // keeping any trailing '\0' chars.
            for (z = 0; z < c_string.Length; z++)
                c_string[z] = (char)encodeBytes[z];

            s_string = new string(c_string);

            return lint_ret;
        }

        /// <summary>
        /// Follows the same buffer and byte-repacking steps as GetOsVersion, using the terminal
        /// version native call.
        /// </summary>
        public int GetTerminalVersion(ref string s_string)
        {
            int lint_ret, z;

            char[] c_string = new char[128];

            lint_ret = TerminalVersion(c_string);

            UnicodeEncoding u = new UnicodeEncoding();
            int encodelen = u.GetByteCount(c_string, 0, c_string.Length);
            Byte[] encodeBytes = new Byte[encodelen];
            u.GetBytes(c_string, 0, c_string.Length, encodeBytes, 0);
            for (z = 0; z < c_string.Length; z++)
                c_string[z] = (char)encodeBytes[z];

            s_string = new string(c_string);

            return lint_ret;
        }

        /// <summary>
        /// Same steps as GetOsVersion, reading the production date.
        /// </summary>
        public int GetProductionDate(ref string s_string)
        {
            int lint_ret, z;

            char[] c_string = new char[128];

            lint_ret = ProductionDate(c_string);

            UnicodeEncoding u = new UnicodeEncoding();
            int encodelen = u.GetByteCount(c_string, 0, c_string.Length);
            Byte[] encodeBytes = new Byte[encodelen];
            u.GetBytes(c_string, 0, c_string.Length, encodeBytes, 0);
            for (z = 0; z < c_string.Length; z++)
                c_string[z] = (char)encodeBytes[z];

            s_string = new string(c_string);

            return lint_ret;
        }

        /// <summary>
        /// Same steps, reading the distributor string.
        /// </summary>
        public int GetDistributor(ref string s_string)
        {
            int lint_ret, z;

            char[] c_string = new char[128];

            lint_ret = Distributor(c_string);

            UnicodeEncoding u = new UnicodeEncoding();
            int encodelen = u.GetByteCount(c_string, 0, c_string.Length);
            Byte[] encodeBytes = new Byte[encodelen];
            u.GetBytes(c_string, 0, c_string.Length, encodeBytes, 0);
            for (z = 0; z < c_string.Length; z++)
                c_string[z] = (char)encodeBytes[z];

            s_string = new string(c_string);

            return lint_ret;
        }

        /// <summary>
        /// Same steps, reading the serial number.
        /// </summary>
        public int GetSerialNumber(ref string s_string)
        {
            int lint_ret, z;

            char[] c_string = new char[128];

            lint_ret = SerialNumber(c_string);

            UnicodeEncoding u = new UnicodeEncoding();
            int encodelen = u.GetByteCount(c_string, 0, c_string.Length);
            Byte[] encodeBytes = new Byte[encodelen];
            u.GetBytes(c_string, 0, c_string.Length, encodeBytes, 0);
            for (z = 0; z < c_string.Length; z++)
                c_string[z] = (char)encodeBytes[z];

            s_string = new string(c_string);
            return lint_ret;
        }

        /// <summary>
        /// Same steps, reading the manufacturer string; the native return code is passed back
        /// unchanged.
        /// </summary>
        public int GetManufacturer(ref string s_string)
        {
            int lint_ret, z;

            char[] c_string = new char[128];

            lint_ret = Manufacturer(c_string);

            UnicodeEncoding u = new UnicodeEncoding();
            int encodelen = u.GetByteCount(c_string, 0, c_string.Length);
            Byte[] encodeBytes = new Byte[encodelen];
            u.GetBytes(c_string, 0, c_string.Length, encodeBytes, 0);
            for (z = 0; z < c_string.Length; z++)
                c_string[z] = (char)encodeBytes[z];

            s_string = new string(c_string);

            return lint_ret;
        }
    }
}
