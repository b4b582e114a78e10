Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '窗体重写 dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents MainFile As System.Windows.Forms.MainMenu
    Friend WithEvents MenuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuList As System.Windows.Forms.MenuItem
    Friend WithEvents MenuNew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCascade As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuWin As System.Windows.Forms.MenuItem
    Friend WithEvents MenuHT As System.Windows.Forms.MenuItem
    Friend WithEvents MenuVT As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainFile = New System.Windows.Forms.MainMenu
        Me.MenuFile = New System.Windows.Forms.MenuItem
        Me.MenuNew = New System.Windows.Forms.MenuItem
        Me.MenuClose = New System.Windows.Forms.MenuItem
        Me.MenuEdit = New System.Windows.Forms.MenuItem
        Me.MenuCopy = New System.Windows.Forms.MenuItem
        Me.MenuPaste = New System.Windows.Forms.MenuItem
        Me.MenuWin = New System.Windows.Forms.MenuItem
        Me.MenuHT = New System.Windows.Forms.MenuItem
        Me.MenuVT = New System.Windows.Forms.MenuItem
        Me.MenuCascade = New System.Windows.Forms.MenuItem
        Me.MenuList = New System.Windows.Forms.MenuItem
        '
        'MainFile
        '
        Me.MainFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.MenuEdit, Me.MenuWin})
        '
        'MenuFile
        '
        Me.MenuFile.Index = 0
        Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuNew, Me.MenuClose})
        Me.MenuFile.Text = "文件(&F)"
        '
        'MenuNew
        '
        Me.MenuNew.Index = 0
        Me.MenuNew.Text = "新建(&N)"
        '
        'MenuClose
        '
        Me.MenuClose.Index = 1
        Me.MenuClose.Text = "关闭(&C)"
        '
        'MenuEdit
        '
        Me.MenuEdit.Index = 1
        Me.MenuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCopy, Me.MenuPaste})
        Me.MenuEdit.Text = "编辑(&E)"
        '
        'MenuCopy
        '
        Me.MenuCopy.Index = 0
        Me.MenuCopy.Text = "拷贝(&C)"
        '
        'MenuPaste
        '
        Me.MenuPaste.Index = 1
        Me.MenuPaste.Text = "粘贴(&T)"
        '
        'MenuWin
        '
        Me.MenuWin.Index = 2
        Me.MenuWin.MdiList = True
        Me.MenuWin.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuHT, Me.MenuVT, Me.MenuCascade, Me.MenuList})
        Me.MenuWin.Text = "窗口(&W)"
        '
        'MenuHT
        '
        Me.MenuHT.Index = 0
        Me.MenuHT.Text = "水平平铺(&H)"
        '
        'MenuVT
        '
        Me.MenuVT.Index = 1
        Me.MenuVT.Text = "垂直平铺(&V)"
        '
        'MenuCascade
        '
        Me.MenuCascade.Index = 2
        Me.MenuCascade.Text = "层叠(&C)"
        '
        'MenuList
        '
        Me.MenuList.Index = 3
        Me.MenuList.Text = "排列图标(&L)"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(432, 217)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainFile
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub

End Class
