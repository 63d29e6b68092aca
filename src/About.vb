''' <summary>
''' Help > About: the program's name, the demo version line and its version. OK closes it.
''' </summary>
Public Class About
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        lblVersion.Text = "Version " & Application.ProductVersion
    End Sub

End Class
