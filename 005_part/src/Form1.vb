''' <summary>
''' Creates Form2 windows as MDI children of this form and serves menu commands that work on the
''' active child. The close, copy and paste handlers each start from ActiveMdiChild and do nothing
''' when no child is active. Copy and paste move plain text between the clipboard and the focused
''' RichTextBox of that child. One shared handler rearranges the children.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clipboard access needs the single-threaded apartment that STAThread gives the UI thread.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    '*************
    '创建一个新窗口

    Private Sub MenuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNew.Click
        Dim NewForm As Form2 = New Form2
        NewForm.MdiParent = Me
        ' The number comes from the current child count, so once a child is closed a later window
        ' can get the same title as one still open.
        NewForm.Text = "子窗体" & MdiChildren.Length
        NewForm.Show()
    End Sub
    '*************
    '关闭当前窗口

    Private Sub MenuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClose.Click
        Dim activeForm As Form = Me.ActiveMdiChild
        If Not activeForm Is Nothing Then
            activeForm.Close()
        End If
    End Sub
    '*********************************************************************************
    '拷贝当前文本

    Private Sub MenuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCopy.Click
        Dim activeForm As Form = Me.ActiveMdiChild
        Dim richBox As RichTextBox
        If Not activeForm Is Nothing Then
            Try
                ' This is an implicit cast, so a focused control that is not a RichTextBox throws
                ' here and lands in the Catch below, while no focused control leaves richBox as
                ' Nothing.
                richBox = activeForm.ActiveControl
                If Not richBox Is Nothing Then
                    Clipboard.SetDataObject(richBox.SelectedText)
                End If
            Catch ex As Exception
                MessageBox.Show("必须先选择一个RichTextBox.")
            End Try
        End If
    End Sub
    '*************
    '粘贴文本

    Private Sub MenuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPaste.Click
        Dim iData As System.Windows.Forms.IDataObject
        Dim activeForm As Form = Me.ActiveMdiChild
        Dim richBox As RichTextBox
        If (Not activeForm Is Nothing) Then
            Try
                richBox = activeForm.ActiveControl

                If Not richBox Is Nothing Then
                    iData = Clipboard.GetDataObject
                    ' Only text data is pasted, replacing the current selection or inserting at
                    ' the caret.
                    If iData.GetDataPresent(DataFormats.Text) Then
                        richBox.SelectedText = iData.GetData(DataFormats.Text).ToString
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("You need to select a RichTextBox.")
            End Try
        End If
    End Sub
    '*************
    '层叠窗口

    Private Sub MenuCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCascade.Click, MenuVT.Click, MenuHT.Click, MenuList.Click
        ' Four menu items share this handler and are told apart by their exact caption,
        ' accelerator ampersand included, so changing a caption makes its item do nothing.
        Dim menu As MenuItem = CType(sender, MenuItem)
        Select Case menu.Text
            Case "层叠(&C)"
                LayoutMdi(MdiLayout.Cascade)
            Case "水平平铺(&H)"
                LayoutMdi(MdiLayout.TileHorizontal)
            Case "垂直平铺(&V)"
                LayoutMdi(MdiLayout.TileVertical)
            Case "排列图标(&L)"
                LayoutMdi(MdiLayout.ArrangeIcons)
        End Select
    End Sub
End Class
