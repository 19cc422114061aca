Namespace DateTimePickerControl

    ''' <summary>
    ''' The date picker the online screens place over their date text boxes.
    ''' </summary>
    Public Class DateTimePicker
        Inherits System.Windows.Forms.DateTimePicker
    End Class

End Namespace
