Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Runs the tests in-process. Started with one quoted path, as MiroLin itself is, so that
''' Form1_Load's Command() sees that path and not a test runner's arguments.
''' </summary>
Module Program
    Private ReadOnly Pending As New List(Of Timer)

    Function Main() As Integer
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        runner.Load(GetType(Program).Assembly, New Dictionary(Of String, Object))
        Dim result As ITestResult = runner.Run(TestListener.NULL, TestFilter.Empty)
        Report(result)
        Console.WriteLine(result.PassCount & " passed, " & result.FailCount & " failed")
        Return If(result.FailCount = 0, 0, 1)
    End Function

    Sub Report(ByVal result As ITestResult)
        If Not result.HasChildren And result.ResultState.Status = TestStatus.Failed Then
            Console.WriteLine("FAILED " & result.FullName & ": " & result.Message)
        End If
        For Each child As ITestResult In result.Children
            Report(child)
        Next
    End Sub

    ''' <summary>Shows a new main window, as the program starts it.</summary>
    Function Start() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Runs action once a modal window opened right after this call is up.</summary>
    Sub WhenShown(ByVal action As Action)
        Dim t As New Timer With {.Interval = 800}
        Pending.Add(t)
        AddHandler t.Tick, Sub()
                               t.Stop()
                               action()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Types into the modal dialog opened right after this call and accepts it.</summary>
    Sub Answer(ByVal typed As String)
        WhenShown(Sub()
                      SendKeys.SendWait(typed)
                      Form.ActiveForm.AcceptButton.PerformClick()
                  End Sub)
    End Sub

    ''' <summary>Selects the range and returns its colour as ARGB.</summary>
    Function ColorAt(ByVal f As Form1, ByVal start As Integer, ByVal length As Integer) As Integer
        f.RichTextBox1.Select(start, length)
        Return f.RichTextBox1.SelectionColor.ToArgb()
    End Function

    ''' <summary>Raises a mouse event on the text box as the pointer at character index would.</summary>
    Sub Mouse(ByVal f As Form1, ByVal onEvent As String, ByVal index As Integer)
        Dim p As Point = f.RichTextBox1.GetPositionFromCharIndex(index)
        GetType(Control).GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.RichTextBox1, {New MouseEventArgs(MouseButtons.Left, 1, p.X + 3, p.Y + 3, 0)})
    End Sub

    ''' <summary>Closes every window and drops answers whose dialog never opened.</summary>
    Sub CloseAll()
        Pending.ForEach(Sub(t) t.Dispose())
        Pending.Clear()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub
End Module
