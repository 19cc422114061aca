using System.Runtime.InteropServices;

// The drivers take and fill 16-bit char buffers, as the Compact Framework passes them; on the full
// framework and Mono char[] would otherwise be copied as ANSI and the drivers' writes lost.
[module: DefaultCharSet(CharSet.Unicode)]
