''' <summary>
''' Runs an MDI container window whose constructor opens one DocForm child, passing the child its
''' title and parent.
''' </summary>
Module Module1
    Public Sub main()
        Application.Run(New MdiForm)
    End Sub
End Module

Public Class MdiForm
        Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "My MDI Form"
        IsMdiContainer = True
        Dim C1 As DocForm = New DocForm("DocForm", Me)
        C1.Show()
    End Sub
End Class

Public Class DocForm
        Inherits System.Windows.Forms.Form

    Public Sub New(str As String, parent As Form)
        Text = str
        MdiParent = parent
    End Sub
End Class
