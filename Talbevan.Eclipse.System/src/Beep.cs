/*
 * Exposes a native beep routine from BeepNet.dll through an instance method that passes both
 * integers straight through.
 */
using System.Runtime.InteropServices;

namespace Talbevan.Eclipse.System
{
    public class Beep
    {
       public const int BEEP_FAIL_GET_DEVICE_HANDLE = 60;

        [DllImport("BeepNet.dll",EntryPoint="BEEP_On", SetLastError=true )]
       static extern void PlayBeep(int lOne, int lTwo);
    


       public Beep()
       {       
       }
       public void Beep_On(int lOne, int lTwo)
       {
            PlayBeep(lOne, lTwo);
       }
    }
}
