Imports System.Threading

''' <summary>
''' Starts the program's main form once for all tests, on the test thread (the runner is given
''' --workers=0), with a device list saved before the start.
''' </summary>
<SetUpFixture>
Public Class ProgramStart
    Public Shared ReadOnly SavedDevices As String() = {"7 I/O device", "9 Temperature sensor"}

    <OneTimeSetUp>
    Public Sub StartProgram()
        IO.File.WriteAllLines(MainForm.listDevice_file, SavedDevices)
        Ui.Main.Show()
    End Sub
End Class

Public Module Ui
    Public ReadOnly Property Main As MainForm
        Get
            Return Program.MyProject.Forms.MainForm
        End Get
    End Property

    ''' <summary>Pumps the window messages until the condition holds; fails after timeoutMs.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal what As String, Optional ByVal timeoutMs As Integer = 3000)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While Not condition()
            If watch.ElapsedMilliseconds > timeoutMs Then Assert.Fail("Timed out waiting for " & what)
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>Pumps the window messages for the given time.</summary>
    Public Sub Pump(ByVal ms As Integer)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While watch.ElapsedMilliseconds < ms
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>Waits until no request waits for its answer or for its resend.</summary>
    Public Sub WaitIdle()
        Pump(20)
        WaitFor(Function() Not Main.timeout_data.Enabled AndAlso Not Main.Delay_ReRequest.Enabled, "the answer window")
    End Sub

    ''' <summary>A click on the line of the device list, as the user makes it.</summary>
    Public Sub Connect(ByVal line As String)
        WaitIdle()
        Main.lstDevice.SelectedItem = line
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.lstDevice, {EventArgs.Empty})
        WaitIdle()
    End Sub

    ''' <summary>A click on a button, then the answer window.</summary>
    Public Sub Click(ByVal button As Button)
        button.PerformClick()
        WaitIdle()
    End Sub
End Module

''' <summary>
''' Answers the next modal message box with the button of the given result, from a timer started
''' before the click that shows the box, and keeps the box's message.
''' </summary>
Public Class MessageBoxAnswer
    Private WithEvents tmr As New System.Windows.Forms.Timer With {.Interval = 300}
    Private ReadOnly result As DialogResult
    Public Message As String

    Public Sub New(ByVal answer As DialogResult)
        result = answer
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                tmr.Stop()
                Message = CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                ' A button is found by its text: under Mono the No button carries the result Cancel.
                Dim choice As IButtonControl = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = result.ToString())
                If choice Is Nothing Then choice = f.AcceptButton
                choice.PerformClick()
                Return
            End If
        Next
    End Sub

    ''' <summary>Waits until the box was answered and returns its message.</summary>
    Public Function Answered() As String
        WaitFor(Function() Message IsNot Nothing, "a message box")
        Return Message
    End Function
End Class
