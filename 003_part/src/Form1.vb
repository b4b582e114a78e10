Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    ''' <summary>
    ''' Built once with the form, so each counter can run only once.
    ''' </summary>
    Dim thr1 As New Threading.Thread(AddressOf add1)
    Dim thr2 As New Threading.Thread(AddressOf add2)

    ''' <summary>
    ''' Adds one per pass, showing counts 1, 2 … 1000; after 1000 passes of 100 ms (about 100 s)
    ''' i reaches 1000 and stops, keeping Value within Maximum 1000.
    ''' </summary>
    Sub add1()
        Dim i As Integer = 0
        Do
            Threading.Thread.Sleep(100) '线程挂起100毫秒
            i += 1
            ' The controls belong to the UI thread, so the update runs there through Invoke.
            Me.Invoke(Sub()
                          Me.ProgressBar1.Value = i '显示当前 Value 属性
                          Me.LblSum1.Text = CStr(i) '将计数值转换为字符串并输出到LblSum1.Text
                      End Sub)
        Loop Until i >= 1000 '迭代
    End Sub

    Sub add2()
        Dim i As Integer = 0
        Do
            Threading.Thread.Sleep(100) '线程挂起100毫秒
            i += 1
            ' The controls belong to the UI thread, so the update runs there through Invoke.
            Me.Invoke(Sub()
                          Me.ProgressBar2.Value = i '显示当前 Value 属性
                          Me.LblSum2.Text = CStr(i) '将计数值转换为字符串并输出到LblSum2.Text
                      End Sub)
        Loop Until i >= 1000 '迭代
    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        '启动线程，调用Add过程
        Try
            ' A Thread starts only once; a later click throws here and is caught below.
            thr1.Start()
            thr2.Start()
        Catch ex As Exception
        End Try

        Me.LblState1.Text = thr1.ThreadState.ToString
        Me.LblState2.Text = thr2.ThreadState.ToString
    End Sub


    Private Sub BtnSusp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSusp1.Click
        ' Only a running thread can be paused or resumed.
        If Not thr1.IsAlive Then Exit Sub
        ' The caption picks pause or resume, so it must stay in step with the thread.
        If CType(sender, Button).Text = "暂停" Then
            thr1.Suspend()
            Me.BtnSusp1.Text = "恢复"
        Else
            thr1.Resume()
            Me.BtnSusp1.Text = "暂停"
        End If
        Me.LblState1.Text = thr1.ThreadState.ToString
    End Sub


    Private Sub BtnSusp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSusp2.Click
        ' Only a running thread can be paused or resumed.
        If Not thr2.IsAlive Then Exit Sub
        If CType(sender, Button).Text = "暂停" Then
            thr2.Suspend()
            Me.BtnSusp2.Text = "恢复"
        Else
            thr2.Resume()
            Me.BtnSusp2.Text = "暂停"
        End If
        Me.LblState2.Text = thr2.ThreadState.ToString
    End Sub


    Private Sub BtnAbt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAbt1.Click

        If Not thr1.ThreadState = Threading.ThreadState.Stopped Then ' 线程未处于停止状态
            ' ThreadState is a set of flags, hence the And test. A suspended thread is resumed
            ' first because Abort throws on a suspended thread.
            If (thr1.ThreadState And Threading.ThreadState.Suspended) = Threading.ThreadState.Suspended Then ' 线程处于暂停状态
                thr1.Resume()
            End If
            If thr1.IsAlive Then ' 线程处于激活状态
                thr1.Abort()
            End If
        End If
        Me.LblState1.Text = "Abort"
        Me.BtnSusp1.Text = "暂停"
    End Sub

    Private Sub BtnAbt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAbt2.Click

        If Not thr2.ThreadState = Threading.ThreadState.Stopped Then ' 线程未处于停止状态
            If (thr2.ThreadState And Threading.ThreadState.Suspended) = Threading.ThreadState.Suspended Then ' 线程处于暂停状态
                thr2.Resume()
            End If
            If thr2.IsAlive Then ' 线程处于激活状态
                thr2.Abort()
            End If
        End If
        Me.LblState2.Text = "Abort"
        Me.BtnSusp2.Text = "暂停"
    End Sub


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' A running or paused counter would outlive the form, so both are stopped as it closes.
        BtnAbt1_Click(sender, e)
        BtnAbt2_Click(sender, e)
    End Sub

    Private Sub BtnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnd.Click
        Me.Close()
    End Sub
End Class
