' Stand-in for Microsoft.WindowsCE.Forms.InputPanel, the PDA's soft keyboard (part of the device,
' not to be had here). Enabled says whether the keyboard is up.
Namespace Microsoft.WindowsCE.Forms

    Public Class InputPanel
        Public Property Enabled As Boolean
    End Class

End Namespace
