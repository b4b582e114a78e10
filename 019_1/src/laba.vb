Public Class laba

    Dim i As Boolean
    Dim p_cando As Boolean

    Public Property cando() As Boolean
        Get
            Return p_cando
        End Get
        Set(ByVal value As Boolean)
            p_cando = value
            ' Turning on starts the 500 ms timer; turning off stops it but leaves whichever image
            ' was last shown.
            If cando = True Then
                Timer1.Enabled = True
            Else : Timer1.Enabled = False
            End If
        End Set
    End Property

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Flip before loading so each tick shows the other picture.
        i = Not (i)
        laba_SetBmp()
    End Sub


    Private Sub laba_SetBmp()
        If i = False Then
            Me.BackgroundImage = New Bitmap("K:\书籍编写\vb.net培训教程\喇叭1\喇叭2.jpg")
        Else : Me.BackgroundImage = New Bitmap("K:\书籍编写\vb.net培训教程\喇叭1\喇叭1.jpg")
        End If
    End Sub


End Class
