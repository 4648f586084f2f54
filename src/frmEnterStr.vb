Partial Public Class frmEnterStr
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the base form first, then this dialog's controls through InitializeComponent.
    ''' </summary>
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
