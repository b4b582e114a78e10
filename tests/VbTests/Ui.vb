Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's forms on a UI thread of their own and answers the modal windows they open.
''' </summary>
Friend Module Ui

    Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     Finally
                                         For Each leftOver In Application.OpenForms.Cast(Of Form).ToList()
                                             leftOver.Dispose()
                                         Next
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Runs action; each modal window that opens meanwhile is handed to answer, whose result
    ''' closes it. Returns the text of each window met: a message box's message, else its title.
    ''' </summary>
    Function Modal(ByVal action As Action, ByVal answer As Func(Of Form, DialogResult)) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim failure As Exception = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not form.Modal OrElse Not form.Visible OrElse Not handled.Add(form) Then Continue For
                                       Dim text = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       seen.Add(If(text IsNot Nothing, CStr(text.GetValue(form)), form.Text))
                                       Try
                                           Dim result = answer(form)
                                           If result <> DialogResult.None Then form.DialogResult = result
                                       Catch ex As Exception
                                           ' Thrown out of a tick, it would leave the window open and the test hanging.
                                           failure = ex
                                           form.DialogResult = DialogResult.Cancel
                                       End Try
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Return seen
    End Function

    Function Modal(ByVal action As Action, Optional ByVal result As DialogResult = DialogResult.OK) As List(Of String)
        Return Modal(action, Function(f) result)
    End Function

    Sub Pump(ByVal milliseconds As Integer)
        Dim finish = Now.AddMilliseconds(milliseconds)
        While Now < finish
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>What the screen shows of a control's client area now, drawing done outside Paint included.</summary>
    Function Screen(ByVal control As Control) As Bitmap
        Pump(300)
        Dim shot As New Bitmap(control.Width, control.Height)
        Using g = Graphics.FromImage(shot)
            g.CopyFromScreen(control.PointToScreen(Point.Empty), Point.Empty, control.Size)
        End Using
        Return shot
    End Function

    ''' <summary>Whether any pixel of the shot within the rectangle is near the colour.</summary>
    Function Shows(ByVal shot As Bitmap, ByVal area As Rectangle, ByVal colour As Color) As Boolean
        For x = area.Left To area.Right - 1
            For y = area.Top To area.Bottom - 1
                Dim pixel = shot.GetPixel(x, y)
                If Math.Abs(CInt(pixel.R) - colour.R) + Math.Abs(CInt(pixel.G) - colour.G) + Math.Abs(CInt(pixel.B) - colour.B) < 90 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Puts the named files that the build copied beside the tests beside the program that
    ''' runs them, where Application.StartupPath looks, and takes them away when disposed.
    ''' </summary>
    Function Beside(ParamArray names As String()) As IDisposable
        Dim placed = names.Select(Function(n) IO.Path.Combine(Application.StartupPath, n)).ToArray()
        For i = 0 To names.Length - 1
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, names(i)), placed(i), True)
        Next
        Return New Placed(placed)
    End Function

    Private Class Placed
        Implements IDisposable
        Private ReadOnly files As String()
        Sub New(ByVal files As String())
            Me.files = files
        End Sub
        Sub Dispose() Implements IDisposable.Dispose
            For Each f In files
                IO.File.Delete(f)
            Next
        End Sub
    End Class

    ''' <summary>Stops a clock's timer, which outlives the control.</summary>
    Sub StopClock(ByVal clock As 时钟.MyClock)
        CType(GetType(时钟.MyClock).GetField("_tm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(clock), System.Windows.Forms.Timer).Stop()
    End Sub

    Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Calls a part's console Main with the given input and returns what it printed.</summary>
    Function Console(ByVal assemblyName As String, ByVal input As String) As String
        Dim program = Assembly.Load(assemblyName)
        Dim output As New IO.StringWriter
        Dim oldIn = System.Console.In, oldOut = System.Console.Out
        System.Console.SetIn(New IO.StringReader(input))
        System.Console.SetOut(output)
        Try
            program.EntryPoint.Invoke(Nothing, If(program.EntryPoint.GetParameters().Length = 0, Nothing, New Object() {New String() {}}))
        Finally
            System.Console.SetIn(oldIn)
            System.Console.SetOut(oldOut)
        End Try
        Return output.ToString()
    End Function

End Module
