' Stand-in for the WakoDateTimePicker input control, which can't be had here: the forms use only
' what a DateTimePicker already has (Format, ImeMode, Value and Text).
Namespace WakoDateTimePicker

    Public Class WakoDateTimePicker
        Inherits DateTimePicker
    End Class

End Namespace
