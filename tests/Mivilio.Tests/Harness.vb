Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports Xunit.Abstractions

<Assembly: TestCollectionOrderer("Mivilio.Tests.StartTestsFirst", "Mivilio.Tests")>

''' <summary>
''' Test helper: runs each test body on one thread that owns the program's default form, its timers
''' and its MsgBoxes, the way the program's own message loop does. Each MsgBox the program shows is
''' closed by a timer on that thread, after its text is kept in Shown and OnMsgBox has run; for
''' another modal form, such as a file dialog, that timer runs WhileModal once.
''' </summary>
Module Harness
    Public ReadOnly Shown As New List(Of String)
    Public OnMsgBox As Action(Of String)
    Public WhileModal As Action
    Private ReadOnly Jobs As New BlockingCollection(Of Action)
    Private Worker As Thread

    Sub OnFormThread(ByVal body As Action)
        If Worker Is Nothing Then
            Worker = New Thread(AddressOf Work) With {.IsBackground = True}
            Worker.SetApartmentState(ApartmentState.STA)
            Worker.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Jobs.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub Work()
        Dim closer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick, AddressOf CloseMsgBoxes
        closer.Start()
        For Each job As Action In Jobs.GetConsumingEnumerable()
            job()
        Next
    End Sub

    Private Sub CloseMsgBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing AndAlso f.Visible Then
                Shown.Add(text.GetValue(f))
                If OnMsgBox IsNot Nothing Then OnMsgBox(text.GetValue(f))
                f.Close()
            ElseIf f IsNot Global.Mivilio.My.MyProject.Forms.Hygrometer_F_1 AndAlso f.Visible AndAlso WhileModal IsNot Nothing Then
                Dim body As Action = WhileModal
                WhileModal = Nothing
                body()
            End If
        Next
    End Sub

    ''' <summary>The program's main form, shown once as the program shows it.</summary>
    Function MainForm() As Hygrometer_F_1
        Dim form As Hygrometer_F_1 = Global.Mivilio.My.MyProject.Forms.Hygrometer_F_1
        If Not form.Visible Then form.Show()
        Pump(0.2)
        Return form
    End Function

    ''' <summary>
    ''' The main form as the program leaves it after Load, whatever a test before did: every control
    ''' enabled but Record and Pause, the listed ports in CB_Ports, the Main tab in front.
    ''' </summary>
    Function Restarted() As Hygrometer_F_1
        Dim f As Hygrometer_F_1 = MainForm()
        EnableAll(f)
        f.BT_Receive.Enabled = False
        f.BT_Stop.Enabled = False
        f.CB_Ports.Items.Clear()
        GetSerialPort(f.CB_Ports)
        f.TabControl1.SelectedIndex = 0
        Shown.Clear()
        Return f
    End Function

    Private Sub EnableAll(ByVal parent As Control)
        For Each c As Control In parent.Controls
            c.Enabled = True
            EnableAll(c)
        Next
    End Sub

    ''' <summary>Manual Connect to the device stand-in, playing these readings.</summary>
    Function Connected(ByVal ParamArray readings() As String) As Hygrometer_F_1
        PlayDevice(readings)
        Dim f As Hygrometer_F_1 = Restarted()
        f.TabControl1.SelectedIndex = 1
        f.CB_Ports.SelectedItem = "/dev/ttyUSB0"
        f.BT_Con.PerformClick()
        f.TabControl1.SelectedIndex = 0
        f.CB_SP_Time.SelectedItem = "2"
        Return f
    End Function

    ''' <summary>Lets the form's messages and timers run for a while.</summary>
    Sub Pump(ByVal seconds As Double)
        WaitFor(Function() False, seconds)
    End Sub

    Function WaitFor(ByVal condition As Func(Of Boolean), ByVal seconds As Double) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(20)
        Loop Until Now > deadline
        Return False
    End Function

    ''' <summary>
    ''' Starts the device stand-in on /dev/ttyUSB0 with these readings (stubs/device.sh), or with
    ''' none given only stops it.
    ''' </summary>
    Sub PlayDevice(ByVal ParamArray readings() As String)
        Dim args As String = New Uri(New Uri(GetType(Harness).Assembly.CodeBase), "../../../../../stubs/device.sh").LocalPath
        If readings.Length > 0 Then
            Dim file As String = IO.Path.GetTempFileName()
            IO.File.WriteAllLines(file, readings)
            args &= " " & file
        End If
        Process.Start(New ProcessStartInfo("bash", args) With {.UseShellExecute = False}).WaitForExit()
    End Sub
End Module

''' <summary>Runs StartTests first, since the form is loaded once and the other tests change it.</summary>
Public Class StartTestsFirst
    Implements ITestCollectionOrderer

    Public Function OrderTestCollections(ByVal collections As IEnumerable(Of ITestCollection)) As IEnumerable(Of ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return collections.OrderBy(Function(c) If(c.DisplayName.Contains("StartTests"), 0, 1))
    End Function
End Class
