' Drives a serial hygrometer from the main form: it lists and opens a port, sends a READ? query,
' and accepts a reply only if it has at least 27 characters, starts with '*' and carries a
' matching checksum. Each accepted reading is added to the list view, appended to a text file,
' checked against the alarm and min/max boxes, and plotted on a two-curve chart. State is shared
' through module fields: Data_Receive holds the latest raw reply, RDCount counts failed reads,
' C_F_State and C_F_Device hold the display and device units, and SavePath names the log file.
' PrintData writes to the SavePath that CreateFile builds and relies on the columns that TableSet
' sets up. ReadData starts Timer_Log, and PrintData stops and restarts that timer around its
' retries.
Imports System.IO.Directory
Imports System.IO
Imports System.IO.Ports
Imports System.Threading


Module Fun
    ''' <summary>
    ''' Last raw text read from the port. PrintData and RData fill it, and CheckData and PrintData
    ''' parse it.
    ''' </summary>
    Public Data_Receive As String
    ''' <summary>
    ''' Text encoding FWNow uses for every log file write.
    ''' </summary>
    Public encoding As System.Text.Encoding = System.Text.Encoding.UTF8
    Public SaveName, SavePath As String

    Public Device_Data As String = "Mivilio,"
    ''' <summary>
    ''' Display unit, "C" or "F". It drives the conversion in PrintData and the unit shown in
    ''' headers and min/max boxes.
    ''' </summary>
    Public C_F_State As String = "C"
    ''' <summary>
    ''' Unit the device reported, taken by CheckData from each reply. Comparing it with C_F_State
    ''' decides whether a conversion is needed.
    ''' </summary>
    Public C_F_Device As String = "C"
    ''' <summary>
    ''' Placeholder in the data path text box that CreateFile replaces with a timestamp.
    ''' </summary>
    Public DefaultFileName As String = "{default}"
    Public SaveType As String = ".csv"

    ''' <summary>
    ''' Default alarm limits. Each F value is the C value converted, for example 64 × 1.8 + 32 =
    ''' 147.2 and -19 × 1.8 + 32 = -2.2.
    ''' </summary>
    Public AL_High_C As Double = 64
    Public AL_High_F As Double = 147.2
    Public AL_High_RH As Integer = 95
    Public AL_Low_C As Double = -19
    Public AL_Low_F As Double = -2.2
    Public AL_Low_RH As Integer = 11

    ''' <summary>
    ''' When True, MessageClean also blanks the current, max and min boxes. A device error in
    ''' PrintData sets it.
    ''' </summary>
    Public DataClean As Boolean = False
    ''' <summary>
    ''' When True, it ends the reply wait loops in PrintData and RData early. MessageClean clears
    ''' it.
    ''' </summary>
    Public EndTag As Boolean = False
    Public DeviceCount As Integer = 0
    Public tcounter As Integer = 0
    ''' <summary>
    ''' Count of consecutive failed reads. PrintData gives up once it passes 5, and a successful
    ''' reading or MessageClean resets it to 0.
    ''' </summary>
    Public RDCount As Integer = 0
    Public FWrite As Integer = 0
    Public TCount As Integer = 0
    
    Public LVNum As Integer = 0
    Public Device_cold_start As Boolean = True
    Public DrawNM As Integer = 0
    Public RemoveTag As Boolean = False
    ''' <summary>
    ''' Set when the module is first used, so it reads the graph pane of the form's default instance
    ''' at that moment.
    ''' </summary>
    Public myPane As ZedGraph.GraphPane = Hygrometer_F_1.ZG1.GraphPane
    ''' <summary>
    ''' Spare points kept to the right of the newest sample on the chart's X axis.
    ''' </summary>
    Public PPosition As Integer = 7

    ''' <summary>
    ''' Adds every port name to a late-bound list control such as a combo box, without clearing
    ''' existing entries. Any error is swallowed.
    ''' </summary>
    Public Sub GetSerialPort(ByVal item As Object)
        Try
            Dim i As Integer
            For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
                item.Items.Add(My.Computer.Ports.SerialPortNames(i))
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reopens the given port at 9600 baud, 8 data bits, no parity and one stop bit, with 2-second
    ''' timeouts. Any failure is swallowed, so the caller has to check IsOpen itself.
    ''' </summary>
    Public Sub Connect(ByVal SerialPort As Object, ByVal PortSelected As String)
        Try
            If SerialPort.IsOpen Then
                SerialPort.Close()
            End If
            With SerialPort
                .PortName = PortSelected
                .BaudRate = 9600
                .Parity = Parity.None
                .DataBits = 8
                .StopBits = StopBits.One
                .WriteTimeout = 2000
                .ReadTimeout = 2000
            End With
            SerialPort.Open()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills the port list, then connects to whatever name the list control's Text currently shows.
    ''' </summary>
    Sub SearchDevice(ByVal SerialPort As Object, ByVal PortSelected As Object)
        Try
            GetSerialPort(PortSelected)
            Connect(SerialPort, PortSelected.Text)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing until the form has been created. The two curves are cleared only when the table
    ''' already holds rows, and the X axis is always reset to 0–200.
    ''' </summary>
    Public Sub CleanD()
        If Hygrometer_F_1.Created Then
            Hygrometer_F_1.ZG1.Refresh()
            If Hygrometer_F_1.ListView1.Items.Count > 0 Then
                Hygrometer_F_1.ZG1.GraphPane.CurveList(0).Clear()
                Hygrometer_F_1.ZG1.GraphPane.CurveList(1).Clear()
            End If

            Hygrometer_F_1.ZG1.GraphPane.XAxis.Scale.Min = 0
            Hygrometer_F_1.ZG1.GraphPane.XAxis.Scale.Max = 200
            Hygrometer_F_1.ZG1.AxisChange()
            Hygrometer_F_1.ZG1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Resets the status text, EndTag and the retry count for a new run. The statistic boxes are
    ''' blanked only after DataClean was set, so DataRef reseeds them from the next reading.
    ''' </summary>
    Public Sub MessageClean()
        Hygrometer_F_1.Sys.Text = ""
        EndTag = False
        RDCount = 0

        If DataClean Then
            Hygrometer_F_1.Text_T.Text = ""
            Hygrometer_F_1.Text_TMax.Text = ""
            Hygrometer_F_1.Text_TMaxT.Text = ""
            Hygrometer_F_1.Text_TMin.Text = ""
            Hygrometer_F_1.Text_TMinT.Text = ""
            Hygrometer_F_1.Text_R.Text = ""
            Hygrometer_F_1.Text_RMax.Text = ""
            Hygrometer_F_1.Text_RMaxT.Text = ""
            Hygrometer_F_1.Text_RMin.Text = ""
            Hygrometer_F_1.Text_RMinT.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Enables again the file, chart, scale and alarm settings that Record disables, once a run
    ''' ends with Completed or a device error.
    ''' </summary>
    Public Sub EnableSettings()
        Hygrometer_F_1.Text_DataPath.Enabled = True
        Hygrometer_F_1.BT_Fname.Enabled = True
        Hygrometer_F_1.CHB_T.Enabled = True
        Hygrometer_F_1.CHB_R.Enabled = True
        Hygrometer_F_1.RB_C.Enabled = True
        Hygrometer_F_1.RB_F.Enabled = True
        Hygrometer_F_1.Text_ALTL.Enabled = True
        Hygrometer_F_1.Text_ALTH.Enabled = True
        Hygrometer_F_1.Text_ALRL.Enabled = True
        Hygrometer_F_1.Text_ALRH.Enabled = True
    End Sub

    ''' <summary>
    ''' Converts Celsius to Fahrenheit only when the display is in F and the device reports C, for
    ''' example 24.0 → 1.8 × 24 + 32 = 75.2. Any other combination returns Temp unchanged. The label
    ''' is set to °F in both branches.
    ''' </summary>
    Public Function C_F_Trans(ByVal Temp As Double)
        If C_F_State = "F" And C_F_Device = "C" Then
            Hygrometer_F_1.Label_CF.Text = "°F"
            Return 1.8 * Temp + 32
        Else
            Hygrometer_F_1.Label_CF.Text = "°F"
            Return Temp
        End If
    End Function

    ''' <summary>
    ''' Converts Fahrenheit to Celsius only when the display is in C and the device reports F, for
    ''' example 75.2 → (75.2 − 32) / 1.8 = 24.0. Any other combination returns Temp unchanged.
    ''' </summary>
    Public Function F_C_Trans(ByVal Temp As Double)
        If C_F_State = "C" And C_F_Device = "F" Then
            Hygrometer_F_1.Label_CF.Text = "°C"
            Return (Temp - 32) / 1.8
        Else
            Hygrometer_F_1.Label_CF.Text = "°C"
            Return Temp
        End If
    End Function

    ''' <summary>
    ''' Sums the character codes of characters 1-25 of Data and compares the low byte, as two
    ''' uppercase hex digits (a leading zero below 16), with CheckSum. Also sets C_F_Device from
    ''' character 16 of Data_Receive, the unit letter after the temperature in the sample frame.
    ''' </summary>
    Function CheckData(ByVal Data As String, ByVal CheckSum As String) As Boolean
        Dim CheckS As Integer = 0

        Dim i As Integer
        ' Mid is 1-based and Asc needs a character, so Data must hold at least 25 characters.
        ' PrintData only calls this with 27 or more.
        For i = 1 To 25
            CheckS = CheckS + Asc(Mid(Data, i, 1))
        Next

        '*1;       24.0 C;       51.6 %RH;R;H;R
        '0123456789111111111122222222223333333333
        '          0123456789111111111122222222223
        C_F_Device = Mid(Data_Receive, 16, 1)
        Dim CheckR As String
        ' Example: a sum of 1234 gives 1234 Mod 256 = 210, which is "D2". A sum of 266 gives 10,
        ' which is "A", padded to "0A". The comparison with CheckSum is case-sensitive.
        CheckR = Hex(CheckS Mod 256).PadLeft(2, "0"c)
        If CheckR = CheckSum Then
            Return True
        End If

        Return False
    End Function

    Public Sub FWNow(ByRef path As String, ByRef DataString As String)
        Try
            ' Appends one line, opening and closing the file on each call. The folder part is cut at
            ' the last '\' or '/' (the save dialog gives '/' under Mono). All errors are swallowed.
            If DataString IsNot Nothing And Not path.Equals("") Then
                ' A path with no '\' or '/' makes LastIndexOfAny return -1. Substring then throws,
                ' so nothing is written.
                CreateDirectory(path.Substring(0, path.LastIndexOfAny("\/".ToCharArray())))
                Dim sw As New StreamWriter(path, True, encoding)
                sw.WriteLine(DataString)
                sw.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub CreateFile()
        ' Each run gets a new name, such as 20240131_0915_07, which replaces {default} in the
        ' path. A path typed without the placeholder is reused, and each run appends to the same
        ' file.
        SaveName = Now.ToString("yyyyMMdd_HHmm_ss")
        SavePath = Replace(Hygrometer_F_1.Text_DataPath.Text, DefaultFileName, SaveName)

        If SaveType = ".csv" Then
            ' Two blank lines, then the column header, separate this run from any earlier content
            ' in an appended file.
            FWNow(SavePath, vbCrLf & vbCrLf & "Counts,Date,Time,Temp(" & C_F_State & "), RH")
        Else
            FWNow(SavePath, vbCrLf & vbCrLf & "Counts" & vbTab & "Date" & vbTab & vbTab & "Time" & vbTab & vbTab & "Temp(¢X" & C_F_State & ")" & vbTab & "RH")
        End If
    End Sub

    ''' <summary>
    ''' Shows the new reading and colours it red with the red indicator, or lime with the green one.
    ''' A value equal to a limit counts as inside the range. For example, with RH limits 11–95 a
    ''' reading of 96 turns red.
    ''' </summary>
    Public Sub DataRef(ByVal Tmp As String, ByVal Rh As String, ByVal NTime As String)
        Hygrometer_F_1.Text_T.Text = Tmp
        Hygrometer_F_1.Text_R.Text = Rh

        If Val(Hygrometer_F_1.Text_ALTL.Text) > Val(Tmp) Or Val(Tmp) > Val(Hygrometer_F_1.Text_ALTH.Text) Then
            Hygrometer_F_1.PB_G1.Hide()
            Hygrometer_F_1.PB_R1.Show()
            Hygrometer_F_1.Text_T.ForeColor = System.Drawing.Color.Red
        Else
            Hygrometer_F_1.PB_G1.Show()
            Hygrometer_F_1.PB_R1.Hide()
            Hygrometer_F_1.Text_T.ForeColor = System.Drawing.Color.Lime
        End If

        If Val(Hygrometer_F_1.Text_ALRL.Text) > Val(Rh) Or Val(Rh) > Val(Hygrometer_F_1.Text_ALRH.Text) Then
            Hygrometer_F_1.PB_G2.Hide()
            Hygrometer_F_1.PB_R2.Show()
            Hygrometer_F_1.Text_R.ForeColor = System.Drawing.Color.Red
        Else
            Hygrometer_F_1.PB_G2.Show()
            Hygrometer_F_1.PB_R2.Hide()
            Hygrometer_F_1.Text_R.ForeColor = System.Drawing.Color.Lime
        End If

        ' If any min/max box is empty, as after a cleared run, all of them are seeded from this
        ' one reading. Comparisons start with the next call.
        If Hygrometer_F_1.Text_TMax.Text = "" Or Hygrometer_F_1.Text_TMin.Text = "" Or Hygrometer_F_1.Text_TMaxT.Text = "" Or Hygrometer_F_1.Text_TMinT.Text = "" Or Hygrometer_F_1.Text_RMax.Text = "" Or Hygrometer_F_1.Text_RMin.Text = "" Or Hygrometer_F_1.Text_RMaxT.Text = "" Or Hygrometer_F_1.Text_RMinT.Text = "" Then
            Hygrometer_F_1.Text_TMax.Text = Tmp & " " & C_F_State
            Hygrometer_F_1.Text_TMin.Text = Tmp & " " & C_F_State
            Hygrometer_F_1.Text_TMaxT.Text = NTime
            Hygrometer_F_1.Text_TMinT.Text = NTime

            Hygrometer_F_1.Text_RMax.Text = Rh & " %Rh"
            Hygrometer_F_1.Text_RMin.Text = Rh & " %Rh"
            Hygrometer_F_1.Text_RMinT.Text = NTime
            Hygrometer_F_1.Text_RMaxT.Text = NTime
            Exit Sub
        End If

        ' Val reads only the leading number, so the unit letter stored with a temperature is ignored.
        ' The RH boxes are cut at the space first, since Val("50.1 %Rh") throws on the '%'.
        If Val(Tmp) > Val(Hygrometer_F_1.Text_TMax.Text) Then
            Hygrometer_F_1.Text_TMax.Text = Tmp & " " & C_F_State
            Hygrometer_F_1.Text_TMaxT.Text = NTime
        End If
        If Val(Rh) > Val(Split(Hygrometer_F_1.Text_RMax.Text)(0)) Then
            Hygrometer_F_1.Text_RMax.Text = Rh & " %Rh"
            Hygrometer_F_1.Text_RMaxT.Text = NTime
        End If
        If Val(Tmp) < Val(Hygrometer_F_1.Text_TMin.Text) Then
            Hygrometer_F_1.Text_TMin.Text = Tmp & " " & C_F_State
            Hygrometer_F_1.Text_TMinT.Text = NTime
        End If
        If Val(Rh) < Val(Split(Hygrometer_F_1.Text_RMin.Text)(0)) Then
            Hygrometer_F_1.Text_RMin.Text = Rh & " %Rh"
            Hygrometer_F_1.Text_RMinT.Text = NTime
        End If
    End Sub

    ''' <summary>
    ''' Opens the port if needed and runs Timer_Log at the chosen interval in seconds. For example,
    ''' "2" in CB_SP_Time gives 2000 ms.
    ''' </summary>
    Public Sub ReadData()
        TCount = 0

        If Hygrometer_F_1.SP.IsOpen = False Then Hygrometer_F_1.SP.Open()
        Hygrometer_F_1.Timer_Log.Interval = CDbl(Hygrometer_F_1.CB_SP_Time.Text) * 1000
        Hygrometer_F_1.Timer_Log.Enabled = True
        Hygrometer_F_1.Timer_Log.Start()
    End Sub

    ''' <summary>
    ''' Takes one reading. It retries the query until a reply passes the length, '*' and checksum
    ''' tests, then converts, formats and records the value in the table, file, statistics and
    ''' chart.
    ''' </summary>
    Public Sub PrintData()
        Try
            Dim Time_Seconds As Integer = CInt(Hygrometer_F_1.CB_SP_Time.Text)
            Dim Time_Seconds1 As Date
            Dim Data_CheckSum As String

            While (True)
                If Hygrometer_F_1.SP.IsOpen = False Then Hygrometer_F_1.SP.Open()
                ' While a retry is under way the log timer stays stopped, so a tick cannot start
                ' an overlapping query.
                If RDCount >= 1 And RDCount <= 5 Then Hygrometer_F_1.Timer_Log.Stop()

                Hygrometer_F_1.SP.DiscardInBuffer()
                Hygrometer_F_1.SP.DiscardOutBuffer()
                Hygrometer_F_1.SP.Write("READ?" & Chr(13))
                tcounter = tcounter + 1
                ' The wait is capped at half the sampling interval, for example 1 second at a
                ' 2-second interval, checked every 100 ms. It ends early once 27 bytes are waiting
                ' or EndTag is set.
                Time_Seconds1 = Now.AddSeconds(Time_Seconds / 2)

                Do
                    Thread.Sleep(100)
                Loop Until Now >= Time_Seconds1 Or Hygrometer_F_1.SP.BytesToRead >= 27 Or EndTag = True

                ' No reply reads as an empty one: Mono's ReadExisting throws when nothing has arrived.
                Data_Receive = If(Hygrometer_F_1.SP.BytesToRead > 0, Hygrometer_F_1.SP.ReadExisting, "")

                ' This runs after the read, so six failed attempts pass before the seventh ends
                ' the run. The port is closed, the controls return to the idle state, and
                ' DataClean makes the next run start with blank statistics.
                If RDCount > 5 Then
                    MsgBox("Device Error!")
                    RDCount = 0
                    Hygrometer_F_1.Timer_Log.Stop()
                    Hygrometer_F_1.SP.Close()
                    DataClean = True
                    Hygrometer_F_1.BT_Stop.Enabled = False
                    Hygrometer_F_1.BT_Search.Enabled = True
                    Hygrometer_F_1.BT_Con.Enabled = True
                    Hygrometer_F_1.BT_Receive.Enabled = False
                    Hygrometer_F_1.CB_Ports.Enabled = True
                    Hygrometer_F_1.CB_SP_Time.Enabled = True
                    Hygrometer_F_1.CB_SP_Times.Enabled = True
                    EnableSettings()
                    Exit Sub
                End If

                ' A short reply or one not starting with '*' counts as a failure, and the loop
                ' queries again.
                If Len(Data_Receive) < 27 Then
                    Hygrometer_F_1.Timer_Log.Stop()
                    RDCount = RDCount + 1
                ElseIf Mid(Data_Receive, 1, 1) <> "*" Then
                    Hygrometer_F_1.Timer_Log.Stop()
                    RDCount = RDCount + 1
                Else
                    ' InStr returns 1-based positions, so as a 0-based Substring start each
                    ' position points just past its ';'. The middle InStr starts on the second ';'
                    ' itself, so the chain ends at the third ';', and the two characters after it
                    ' are taken as the checksum.
                    Data_CheckSum = Data_Receive.Substring(InStr(InStr(InStr(InStr(1, Data_Receive, ";") + 1, Data_Receive, ";"), Data_Receive, ";") + 1, Data_Receive, ";"), 2)
                    
                    If CheckData(Data_Receive, Data_CheckSum) Then
                        ' Only a reply whose checksum matches leaves the loop. Every other path
                        ' either retries or exits through the device-error branch.
                        Exit While
                    Else
                        Hygrometer_F_1.Timer_Log.Stop()
                        RDCount = RDCount + 1
                    End If
                End If
            End While

            RDCount = 0
            '*0;       24.0 C;       41.0 %RH;R;H;F
            '0123456789111111111122222222223333333
            '          0123456789111111111122222222
            Dim NTemp As Double = CDbl(Data_Receive.Substring(InStr(Data_Receive, ";"), 6))
            ' Reads six characters after the second ';' as RH. CDbl throws on non-numeric text,
            ' and the outer Catch then drops the reading and starts the log timer that a retry
            ' stopped.
            Dim NRh As Double = CDbl(Data_Receive.Substring(InStr(InStr(1, Data_Receive, ";") + 1, Data_Receive, ";"), 6))

            Dim lvi As New ListViewItem
            Dim ndate As String = Now.ToString("yyyy.MM.dd")
            Dim ntime As String = Now.ToString("HH:mm:ss")
            LVNum = LVNum + 1

            ' C_F_Device comes from this same reply through CheckData, so at most one of these two
            ' calls actually converts.
            If C_F_State = "F" Then NTemp = C_F_Trans(NTemp)
            If C_F_State = "C" Then NTemp = F_C_Trans(NTemp)
            ' Format returns text such as "75.2", which is stored back into the Double, rounding
            ' the value to one decimal.
            NTemp = Format(NTemp, "##0.#")
            ' The row number comes from the table size, not from LVNum, so it restarts whenever
            ' TableSet clears the list.
            lvi.Text = CStr(Hygrometer_F_1.ListView1.Items.Count + 1)

            lvi.SubItems.Add(ndate)
            lvi.SubItems.Add(ntime)
            lvi.SubItems.Add(NTemp)
            lvi.SubItems.Add(NRh)

            Hygrometer_F_1.ListView1.Items.AddRange(New ListViewItem() {lvi})


            Dim writedata As String
            If SaveType = ".csv" Then
                ' The count is read after the row was added, so the file line and the table row
                ' share the same number.
                writedata = CStr(Hygrometer_F_1.ListView1.Items.Count) & "," & ndate & "," & ntime & "," & NTemp & "," & NRh
            Else
                writedata = CStr(Hygrometer_F_1.ListView1.Items.Count) & vbTab & ndate & vbTab & ntime & vbTab & NTemp & vbTab & vbTab & NRh
            End If
            FWNow(SavePath, writedata)
            DataRef(CStr(NTemp), CStr(NRh), ntime)
            Hygrometer_F_1.ListView1.Items(Hygrometer_F_1.ListView1.Items.Count - 1).EnsureVisible()

            Hygrometer_F_1.Sys.Text = "Monitoring...."
            ' Restarts the timer that a retry may have stopped, so sampling continues at the set
            ' interval.
            Hygrometer_F_1.Timer_Log.Start()
            RDCount = 0

                ' Curve 0 holds temperature and curve 1 holds RH. If either is missing or its
                ' points cannot be edited, the chart is skipped, but the reading is already
                ' logged.
                If Hygrometer_F_1.ZG1.GraphPane.CurveList.Count <= 0 Then _
                    Return

                Dim TLine As ZedGraph.LineItem = CType(Hygrometer_F_1.ZG1.GraphPane.CurveList(0), ZedGraph.LineItem)
                Dim RLine As ZedGraph.LineItem = CType(Hygrometer_F_1.ZG1.GraphPane.CurveList(1), ZedGraph.LineItem)

                If RLine Is Nothing Then _
                    Return

                If TLine Is Nothing Then _
                    Return

                ' Modify the current data
                Dim list As ZedGraph.IPointListEdit = CType(TLine.Points, ZedGraph.IPointListEdit)
                Dim list1 As ZedGraph.IPointListEdit = CType(RLine.Points, ZedGraph.IPointListEdit)
                ' Bail out if the curve data is not modifiable
                If list Is Nothing Then _
                    Return
                If list1 Is Nothing Then _
                    Return

                ' Each point's X value is its row number. An unchecked curve gets no point for
                ' that row.
                If Hygrometer_F_1.ListView1.Items.Count > 0 Then
                    If Hygrometer_F_1.CHB_T.Checked Then _
                        list.Add(Hygrometer_F_1.ListView1.Items.Count, NTemp)

                    If Hygrometer_F_1.CHB_R.Checked Then _
                        list1.Add(Hygrometer_F_1.ListView1.Items.Count, NRh)
                End If

                ' tell ZedGraph to refigure the
                ' axes since the data have changed
                Dim XScale = Hygrometer_F_1.ZG1.GraphPane.XAxis.Scale

                ' Keeps a 200-wide window that scrolls with the data. For example, at row 194, 194
                ' + 7 = 201 exceeds 200, so the axis becomes 1–201.
                If Hygrometer_F_1.ListView1.Items.Count + PPosition > XScale.Max Then
                    XScale.Max = Hygrometer_F_1.ListView1.Items.Count + PPosition
                    XScale.Min = XScale.Max - 200
                End If

                Hygrometer_F_1.ZG1.AxisChange()
                Hygrometer_F_1.ZG1.Invalidate()
        Catch ex As Exception
            ' Any failure, such as an unparsable value, drops this reading without counting a
            ' retry. Restarting the timer lets the next interval try again.
            Hygrometer_F_1.Timer_Log.Start()

        End Try
    End Sub

    ''' <summary>
    ''' Clear removes both the rows and the columns, so the five columns are rebuilt. The
    ''' temperature header shows the current display unit.
    ''' </summary>
    Public Sub TableSet()
        LVNum = 0
        Hygrometer_F_1.ListView1.Clear()
        Hygrometer_F_1.ListView1.View = View.Details
        Hygrometer_F_1.ListView1.GridLines = True
        Dim col1 As New ColumnHeader
        Dim col2 As New ColumnHeader
        Dim col3 As New ColumnHeader
        Dim col4 As New ColumnHeader
        Dim col5 As New ColumnHeader
        col1.Width = 62
        col2.Width = 87
        col3.Width = 76
        col4.Width = 76
        col5.Width = 76
        col1.Text = "Counts"
        col2.Text = "Date"
        col3.Text = "Time"
        col4.Text = "Temp.(°" & C_F_State & ")"
        col5.Text = "Rh(%RH)"
        col1.TextAlign = HorizontalAlignment.Center
        col2.TextAlign = HorizontalAlignment.Center
        col3.TextAlign = HorizontalAlignment.Center
        col4.TextAlign = HorizontalAlignment.Center
        col5.TextAlign = HorizontalAlignment.Center
        Hygrometer_F_1.ListView1.Columns.AddRange(New ColumnHeader() {col1, col2, col3, col4, col5})
    End Sub

    ''' <summary>
    ''' Sends one query and waits up to half the interval, polling every 50 ms. It returns True only
    ''' when 27 or more bytes arrived, leaving them unchecked in Data_Receive. Errors and timeouts
    ''' return False, and the value comes back boxed because the function has no declared type.
    ''' </summary>
    Public Function RData()
        Try
            If Hygrometer_F_1.SP.IsOpen = False Then Hygrometer_F_1.SP.Open()

            Hygrometer_F_1.SP.DiscardInBuffer()
            Hygrometer_F_1.SP.DiscardOutBuffer()
            Hygrometer_F_1.SP.Write("READ?" & Chr(13))
            tcounter = tcounter + 1
            Dim Time_Seconds1 As Date = Now.AddSeconds(CDbl(Hygrometer_F_1.CB_SP_Time.Text) / 2)
            Do
                Thread.Sleep(50)
            Loop Until Now >= Time_Seconds1 Or Hygrometer_F_1.SP.BytesToRead >= 27 Or EndTag = True
            If Hygrometer_F_1.SP.BytesToRead >= 27 Then
                Data_Receive = Hygrometer_F_1.SP.ReadExisting
                Return True
            End If
            Return False
        Catch ex As Exception
        End Try
        Return False
    End Function
End Module
