Namespace GarrolioTextBox7

    ''' <summary>
    ''' WakoTextBox7 と同じ入力欄（別名）
    ''' </summary>
    Public Class GarrolioTextBox7
        Inherits WakoTextBox7.WakoTextBox7
    End Class

End Namespace
