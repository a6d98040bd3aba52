''' <summary>
''' A log form that only builds its designer components.
''' </summary>
Public Class frmLog

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
