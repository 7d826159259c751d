Public Class MainForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub btnClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClick.Click
        ' Each click opens another crash window; earlier ones stay open.
        Dim frmCrash As New CrashForm
        frmCrash.Show()
    End Sub
End Class
