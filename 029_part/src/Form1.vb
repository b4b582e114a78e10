Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private WithEvents g1 As Gun

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Assigning WithEvents g1 hooks g1_bj first, so kbj's bj event reaches this form.
        g1 = New Gun
        g1.kbj()
    End Sub

    Private Sub g1_bj() Handles g1.bj
        PictureBox2.Visible = True
    End Sub
End Class
