' Runs a serial-port thermo-hygrometer logger from a single form. BT_Search sends an "*IDN?" query
' to every serial port and keeps the ports whose reply contains Device_Data. BT_Con connects to a
' port the user picks, and BT_Receive starts Timer_Log, whose ticks call PrintData until TCount
' reaches the chosen count; the run then ends by writing a summary through FWNow. Settings
' controls are locked for the whole run and unlocked when it completes. The handlers share SP,
' myPane, C_F_State, SaveType, SavePath, TCount and the alarm limits with helper routines such as
' Connect, CleanD, TableSet, CreateFile and PrintData. Changing the unit converts the temperature
' alarm limits, and every edit of the four alarm boxes is filtered to a signed decimal and clamped
' to fixed bounds.
Imports System.IO                    ''約束輸入輸出函數庫資料


Public Class Hygrometer_F_1

    ''' <summary>
    ''' Sets control defaults, fills the port list and the sample-time and sample-count choices,
    ''' prepares the save dialog and builds the two-curve chart. Its last steps write the alarm
    ''' boxes, which runs Text_Changed on each write.
    ''' </summary>
    Private Sub Hygrometer_F_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '******************* Initial Var. ********************

        CB_Ports.DropDownStyle = ComboBoxStyle.DropDownList ' Remove edit ability from combo boxes
        CB_SP_Time.DropDownStyle = ComboBoxStyle.DropDownList
        CB_SP_Times.DropDownStyle = ComboBoxStyle.DropDownList

        ' Recording and pausing stay off until BT_Search or BT_Con has connected a port.
        BT_Receive.Enabled = False
        BT_Stop.Enabled = False

        RB_C.Checked = True
        PB_R1.Hide()
        PB_R2.Hide()
        CHB_T.Checked = True
        CHB_R.Checked = True

        Call GetSerialPort(CB_Ports)
        If CB_Ports.Items.Count = 0 Then
            MsgBox("Device not found !")

        Else
            CB_Ports.SelectedIndex = 0
            CB_Ports.Sorted = True

        End If

        '************ Data Sample set **************************
        Dim sampleTimes() As String = {"2", "5", "10", "20", "30", "60", "120", "300", "600"}
        CB_SP_Time.Items.AddRange(sampleTimes)
        ' Index 2 is "10" seconds. Index 0 of sampleCounts is 200 counts, which matches the
        ' X-axis maximum set below.
        CB_SP_Time.SelectedIndex = 2

        ' The largest count, 20000, matches the 20000-point capacity of the rolling point lists
        ' built below.
        Dim sampleCounts() As String = {"200", "250", "300", "400", "500", "600", "800", "1000", "1440", "2000", "2880", "5000", "6000", "8000", "10000", "15000", "20000"}
        CB_SP_Times.Items.AddRange(sampleCounts)
        CB_SP_Times.SelectedIndex = 0

        '***********  ListView set *****************************
        ListView1.View = View.Details
        ListView1.GridLines = True

        Call TableSet()

        '********* File Dialog set ************
        SavePath = Environment.GetEnvironmentVariable("SystemDrive") & "\Hygrometer\Data\"

        SaveFileDialog1.FileName = DefaultFileName
        SaveFileDialog1.InitialDirectory = SavePath       '設定初始路徑
        SaveFileDialog1.Filter = "Comma-separated Values(*.csv)|*.csv|Text File(*.txt)|*.txt"  '設定資料型態
        SaveFileDialog1.FilterIndex = 1             ' 表示預設值為第一個選項
        SaveFileDialog1.DefaultExt = "csv"          ' 設定預設的附加檔名
        SaveFileDialog1.RestoreDirectory = True     '重新開啓時，目錄會回復到上一次離開時的位置
        SaveFileDialog1.Title = "Save File"         '設定檔案對話窗的標題
        SaveFileDialog1.ValidateNames = True        '設定檔名
        SaveFileDialog1.OverwritePrompt = False     '設定失去原來檔案的提示
        Text_DataPath.Text = SavePath & DefaultFileName & "." + SaveFileDialog1.DefaultExt


        '********* ZedGraph set *************
        'Setup the graph 
        AddHandler ZG1.PointValueEvent, New ZedGraph.ZedGraphControl.PointValueHandler(AddressOf MyPointValueHandler)

        myPane.Title.Text = "Thermo-Hygro Chart"              '主標題
        myPane.XAxis.Title.Text = "Counts"        'X軸

        ' C_F_State holds "C" or "F". The Y-axis title is set again in BT_Receive_Click and in
        ' both unit handlers so that it follows the current unit.
        If C_F_State = "C" Then
            myPane.YAxis.Title.Text = "Temp" & vbCrLf & "(°C)"
        Else
            myPane.YAxis.Title.Text = "Temp" & vbCrLf & "(°F)"
        End If

        myPane.YAxis.Title.FontSpec.Size = 14
        myPane.YAxis.Title.FontSpec.Angle = 90
        myPane.YAxis.Scale.FontSpec.FontColor = Color.Blue
        myPane.YAxis.Title.FontSpec.FontColor = Color.Blue

        myPane.Y2Axis.Title.Text = "Humidity" & vbCrLf & "(%RH)"    'Y2軸
        myPane.Y2Axis.Title.FontSpec.Size = 14
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.Title.FontSpec.Angle = 270

        myPane.Y2Axis.Scale.FontSpec.FontColor = Color.LimeGreen
        myPane.Y2Axis.Title.FontSpec.FontColor = Color.LimeGreen

        myPane.Legend.Position = ZedGraph.LegendPos.TopCenter

        myPane.YAxis.Scale.Align = ZedGraph.AlignP.Inside
        myPane.Y2Axis.Scale.Align = ZedGraph.AlignP.Inside

        ZG1.IsShowVScrollBar = True
        ZG1.IsShowHScrollBar = True
        ZG1.IsShowPointValues = True
        ZG1.IsAutoScrollRange = True

        myPane.Chart.Fill = New ZedGraph.Fill(Color.White, Color.LightBlue, 45.0F)

        ' Make up the data point lists for the curves
        Dim list2 As New ZedGraph.RollingPointPairList(20000)
        Dim list1 As New ZedGraph.RollingPointPairList(20000)
        ' Temp is added first and Rh second, so CurveList(0) and CurveList(1) in
        ' CHB_T_CheckedChanged refer to these two curves in that order.
        Dim myCurve1 As ZedGraph.LineItem = myPane.AddCurve("Temp", list1, Color.Blue, ZedGraph.SymbolType.None)
        Dim myCurve2 As ZedGraph.LineItem = myPane.AddCurve("Rh", list2, Color.LimeGreen, ZedGraph.SymbolType.None)

        ' Axis scale and grid
        myPane.XAxis.Scale.Min = 0               'X軸最小值
        ' The fixed 0 to 200 X range fits the default count of 200. IsAutoScrollRange, set above,
        ' lets the scroll bars reach points beyond this range.
        myPane.XAxis.Scale.Max = 200              'X軸最大值
        myPane.XAxis.Scale.MinorStep = 10
        myPane.XAxis.Scale.MajorStep = 50
        myPane.YAxis.Scale.MinorStep = 2
        myPane.YAxis.Scale.MajorStep = 10
        myPane.Y2Axis.Scale.MinorStep = 2
        myPane.Y2Axis.Scale.MajorStep = 10

        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.YAxis.MajorGrid.IsVisible = True

        myPane.XAxis.MajorGrid.Color = Color.Gray
        myPane.YAxis.MajorGrid.Color = Color.Gray

        myPane.YAxis.MajorTic.IsOpposite = False        'Y軸刻度顯示在Y軸內側
        ' AxisChange recalculates the axes after all the scale settings above, so the first draw
        ' uses them.
        ZG1.AxisChange()


        ' Each write raises Text_Changed for that box, which filters the text and may clamp it
        ' against the AL_ limits for the current C_F_State. The integers are converted to text on
        ' assignment, so 13 becomes "13".
        Text_ALTL.Text = 13
        Text_ALTH.Text = 33
        Text_ALRL.Text = 40
        Text_ALRH.Text = 70

    End Sub


    ''' <summary>
    ''' Probes every serial port for the instrument and lists the ports that answer. When exactly
    ''' one is found it connects straight away; when several are found, the user is sent to tab 1 to
    ''' pick one and press BT_Con.
    ''' </summary>
    Private Sub BT_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Search.Click

        BT_Search.Enabled = False
        BT_Con.Enabled = False
        CB_Ports.Enabled = False

        BT_Stop.Enabled = True
        Call MessageClean()

        Call TableSet()

        Dim searched_ports() As String      '偵測到的埠
        Dim searched_cnt As Integer

        Call GetSerialPort(CB_Ports)    'Get ports

        ' Or evaluates both sides. An empty combo or a machine with no serial ports ends the
        ' search with the controls restored.
        If CB_Ports.Items.Count = 0 Or My.Computer.Ports.SerialPortNames.Count = 0 Then
            MsgBox("No available device!")
            BT_Search.Enabled = True
            BT_Con.Enabled = True
            CB_Ports.Enabled = True
            BT_Stop.Enabled = False

        Else
            CB_Ports.Text = ""
            CB_Ports.Items.Clear()
            CB_Ports.Sorted = True

            ' ReDim with Count gives Count + 1 slots, one more than the number of ports probed, so
            ' searched_cnt cannot run past the end.
            ReDim searched_ports(My.Computer.Ports.SerialPortNames.Count)

            For tt = 0 To My.Computer.Ports.SerialPortNames.Count - 1

                Try
                    SP.DtrEnable = True                ' Enable DTR
                    SP.RtsEnable = True                ' Enable RTS

                    Call Connect(SP, My.Computer.Ports.SerialPortNames(tt))
                    Sys.Text = "Detecting " + My.Computer.Ports.SerialPortNames(tt) + "...."
                    SP.Write("*IDN?" + Chr(13))

                    ' Busy-waits on the UI thread for up to one second. Only a reply with exactly
                    ' 33 bytes pending passes the check below; a reply of any other length fails
                    ' even if it arrived.
                    Dim timedelay As DateTime = Now.AddSeconds(1)
                    Do Until (Now > timedelay) Or (SP.BytesToRead = 33)
                    Loop

                    If SP.BytesToRead = 33 Then
                        Data_Receive = SP.ReadExisting

                        ' InStr returns a 1-based position or 0, so a match anywhere in the reply
                        ' counts.
                        If InStr(Data_Receive, Device_Data) Then
                            searched_ports(searched_cnt) = My.Computer.Ports.SerialPortNames(tt)
                            CB_Ports.Items.Add(searched_ports(searched_cnt))
                            searched_cnt += 1
                        End If
                    End If

                Catch ex As Exception

                End Try

            Next


            ' The combo was cleared before the loop, so its count is now the number of ports whose
            ' reply matched.
            If CB_Ports.Items.Count = 0 Then
                MsgBox("No available device!")
                BT_Search.Enabled = True
                BT_Con.Enabled = True
                CB_Ports.Enabled = True
                BT_Stop.Enabled = False

            ElseIf CB_Ports.Items.Count = 1 Then
                CB_Ports.SelectedIndex = 0
                ' Connect is called again with the single found port, because the last Connect
                ' inside the loop used the last port probed.
                Call Connect(SP, CB_Ports.Text)
                SP.DtrEnable = True                ' Enable DTR
                SP.RtsEnable = True                ' Enable RTS
                Sys.Text = "Device connected:" + CB_Ports.Text
                BT_Receive.Enabled = True

            ElseIf CB_Ports.Items.Count > 1 Then
                ' With several devices none is connected here; BT_Con_Click does that once the
                ' user has chosen a port.
                CB_Ports.SelectedIndex = 0

                CB_Ports.Enabled = True
                MsgBox("Detected multiple available devices, please manually select!")
                BT_Con.Enabled = True
                TabControl1.SelectedIndex = 1
                CB_Ports.Focus()
                SP.DtrEnable = True                ' Enable DTR
                SP.RtsEnable = True                ' Enable RTS
            End If

        End If
    End Sub

    ''' <summary>
    ''' Starts a run: it locks every setting that must not change mid-run, resets the data, output
    ''' file and table, then starts Timer_Log at the chosen interval.
    ''' </summary>
    Private Sub BT_Receive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Receive.Click

        BT_Receive.Enabled = False

        CB_Ports.Enabled = False
        CB_SP_Time.Enabled = False
        CB_SP_Times.Enabled = False

        BT_Stop.Enabled = True

        Text_DataPath.Enabled = False
        BT_Fname.Enabled = False


        CHB_T.Enabled = False
        CHB_R.Enabled = False
        RB_C.Enabled = False
        RB_F.Enabled = False
        Text_ALTL.Enabled = False
        Text_ALTH.Enabled = False
        Text_ALRL.Enabled = False
        Text_ALRH.Enabled = False

        Call CleanD()
        Call MessageClean()
        Call CreateFile()
        Call TableSet()

        TCount = 0

        If C_F_State = "C" Then
            myPane.YAxis.Title.Text = "Temp" & vbCrLf & "(°C)"
        Else
            myPane.YAxis.Title.Text = "Temp" & vbCrLf & "(°F)"
        End If

        Call CleanD()

        ' SerialPort.Open throws on a port that is already open, so it is called only when SP is
        ' closed.
        If SP.IsOpen = False Then
            SP.Open()
        End If

        ' The combo text is converted implicitly: "10" gives 10 * 1000 = 10000 ms, and the largest
        ' choice, "600", gives 600000 ms.
        Timer_Log.Interval = (CB_SP_Time.Text) * 1000
        Timer_Log.Enabled = True
        Timer_Log.Start()



        Sys.Text = "Monitoring...."

    End Sub

    Private Sub BT_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Stop.Click

        ' MsgBox is modal, so sampling halts until the box is closed. Re-enabling restarts the
        ' interval, so the next sample comes a full interval later; before Record it stays off.
        Dim Sampling As Boolean = Timer_Log.Enabled
        Timer_Log.Enabled = False

        MsgBox(" Pause!")
        Timer_Log.Enabled = Sampling
    End Sub

    ''' <summary>
    ''' Connects by hand to the port chosen in CB_Ports, which is the path used when the search
    ''' found several devices.
    ''' </summary>
    Private Sub BT_Con_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Con.Click

        BT_Search.Enabled = False
        BT_Con.Enabled = False
        CB_Ports.Enabled = False
        BT_Stop.Enabled = True
        Call MessageClean()
        Call Connect(SP, CB_Ports.Text)
        SP.RtsEnable = True
        SP.DtrEnable = True
        Sys.Text = CB_Ports.Text & "Connected!"
        BT_Receive.Enabled = True

    End Sub

    ''' <summary>
    ''' Each tick either takes one sample or ends the run. With a count of 200, ticks 1 to 200 raise
    ''' TCount to 200 and call PrintData; tick 201 sees 200 &gt;= 200 and finishes, so the summary
    ''' comes one interval after the last sample.
    ''' </summary>
    Private Sub Timer_Log_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Log.Tick

        ' TCount is compared with the combo text, which VB converts to a number for the
        ' comparison.
        If TCount >= CB_SP_Times.Text Then

            Dim showDescription As String = ""

            ' SaveType holds the last four characters of the name chosen in BT_Fname_Click. In the
            ' ".csv" form, the commas put each label, value and unit in its own cell.
            If SaveType = ".csv" Then
                showDescription = vbCrLf & "Sampling time:," & CB_SP_Time.Text & ",(Sec.)" & vbCrLf & _
                                    "Counts:," & CB_SP_Times.Text & vbCrLf & _
                                    "Max.Tmp:," & Text_TMax.Text & ",(" & C_F_State & ")" & vbCrLf & _
                                    "Min.Tmp:," & Text_TMin.Text & ",(" & C_F_State & ")" & vbCrLf & _
                                    "Max.RH:," & Text_RMax.Text & ",(%RH)" & vbCrLf & _
                                    "Min.RH:," & Text_RMin.Text & ",(%RH)"
            Else
                showDescription = vbCrLf & "Sampling time: " & CB_SP_Time.Text & "(Sec.)" & vbCrLf & _
                                    "Counts: " & CB_SP_Times.Text & vbCrLf & _
                                    "Max.Tmp: " & Text_TMax.Text & "(" & C_F_State & ")" & vbCrLf & _
                                    "Min.Tmp: " & Text_TMin.Text & "(" & C_F_State & ")" & vbCrLf & _
                                    "Max.RH: " & Text_RMax.Text & "(%RH)" & vbCrLf & _
                                    "Min.RH: " & Text_RMin.Text & "(%RH)"
            End If

            ' The timer is stopped before FWNow and the modal MsgBox, so no further tick runs
            ' while the file is written or the message is open.
            TCount = 0
            Timer_Log.Stop()
            Timer_Log.Enabled = False

            Call FWNow(SavePath, showDescription)
            DataClean = True
            BT_Receive.Enabled = True
            Sys.Text = "Monitoring Completed !"
            MsgBox("Completed !")
            Timer_Log.Enabled = False
            BT_Stop.Enabled = False
            BT_Receive.Enabled = True
            CB_SP_Time.Enabled = True
            CB_SP_Times.Enabled = True
            ' Controls that are not re-enabled above, such as the unit and alarm inputs locked by
            ' BT_Receive_Click, are left to EnableSettings.
            Call EnableSettings()

        Else
            ' TCount is counted first and the sample taken second, so PrintData sees TCount = 1 on
            ' the first sample.
            TCount += 1
            Call PrintData()
            DataClean = True
        End If

    End Sub

    ''' <summary>
    ''' Stops sampling and disposes SP, so the port is released when the form closes.
    ''' </summary>
    Private Sub Hygrometer_F_1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        EndTag = True
        Timer_Log.Stop()
        SP.Dispose()
    End Sub

    ''' <summary>
    ''' The End statement ends the process without raising FormClosing, so the cleanup in
    ''' Hygrometer_F_1_FormClosing is repeated here.
    ''' </summary>
    Private Sub BT_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_End.Click
        EndTag = True
        Timer_Log.Stop()
        SP.Dispose()
        End
    End Sub

    ''' <summary>
    ''' Converts the two temperature alarm limits from °F to °C only when the unit actually changes:
    ''' (F - 32) / 1.8, so 91.4 becomes 33 and 55.4 becomes 13. The data and table are still cleared
    ''' on every click, even when the unit was already °C.
    ''' </summary>
    Private Sub RB_C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_C.Click
        If C_F_State = "F" Then
            Label_CF.Text = "°C"
            ' C_F_State is set before the boxes are written, so the Text_Changed that each write
            ' raises clamps against the °C limits.
            C_F_State = "C"
            Label11.Text = "°C"
            Label7.Text = "°C"
            Dim AL_TL As Double = Val(Text_ALTL.Text)
            Dim AL_TH As Double = Val(Text_ALTH.Text)

            Text_ALTL.Text = (AL_TL - 32) / 1.8

            Text_ALTH.Text = (AL_TH - 32) / 1.8

            myPane.YAxis.Title.Text = "Temp" & vbCrLf & "(°C)"

        End If

        Call MessageClean()
        Call CleanD()
        Call TableSet()


    End Sub

    ''' <summary>
    ''' Converts the two temperature alarm limits from °C to °F only on a real unit change: C * 1.8
    ''' + 32, so 13 becomes 55.4 and 33 becomes 91.4.
    ''' </summary>
    Private Sub RB_F_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_F.Click
        If C_F_State = "C" Then
            Label_CF.Text = "°F"
            C_F_State = "F"
            Label11.Text = "°F"
            Label7.Text = "°F"

            Dim AL_TL As Double = Val(Text_ALTL.Text)
            Dim AL_TH As Double = Val(Text_ALTH.Text)

            Text_ALTL.Text = (AL_TL * 1.8) + 32
            ' Between these two writes the high box still holds the old °C value, for example 33
            ' against a low of 55.4. Text_Changed for the low box may then copy the low into the
            ' high box, and this line overwrites that copy.
            Text_ALTH.Text = (AL_TH * 1.8) + 32
            myPane.YAxis.Title.Text = "Temp" & vbCrLf & "(°F)"

        End If

        Call MessageClean()
        Call CleanD()
        Call TableSet()
    End Sub

    ''' <summary>
    ''' Filters an alarm box down to an optional leading minus, digits, and at most one period that
    ''' follows a digit. It moves the caret back one place for each character it drops: "1a2.3.4"
    ''' becomes "12.34" and ".5" becomes "5". Assigning the changed text raises this handler again
    ''' for the same box.
    ''' </summary>
    Private Sub Text_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text_ALTH.TextChanged, Text_ALRH.TextChanged, Text_ALTL.TextChanged, Text_ALRL.TextChanged, Text_ALTH.LostFocus, Text_ALTL.LostFocus, Text_ALRL.LostFocus
        'Don't want input string and period accept only one

        Dim TextLen As Integer = sender.TextLength
        Dim i As Integer
        Dim strIn As String = ""
        Dim bSound As Boolean = False
        Dim iSelStart As Integer = sender.selectionstart

        For i = 0 To TextLen - 1
            If Char.IsDigit(sender.Text(i)) Or sender.Text(i).ToString = "." Then
                ' A period counts only if it is the first period in the original text, so once
                ' that first period has been dropped, every later period is dropped too.
                If sender.Text(i).ToString = "." And Not strIn = "-" And Not strIn = "" And sender.Text.IndexOf("."c) = i Then
                    strIn += sender.Text(i)
                Else
                    If Char.IsDigit(sender.Text(i)) Then
                        strIn += sender.Text(i)
                    Else
                        iSelStart = iSelStart - 1
                        bSound = True
                    End If
                End If
            Else
                If sender.Text(i) = "-" And i = 0 Then
                    strIn += sender.Text(i)
                Else
                    iSelStart = iSelStart - 1
                    bSound = True
                End If
            End If
        Next

        sender.Text = strIn
        sender.SelectionStart = iSelStart
        If bSound Then
            MsgBox("Accept only the number!")
        End If

        ' Values are read after filtering. Val reads the leading number and gives 0 for an empty
        ' box.
        Dim rh_h As Single = Val(Text_ALRH.Text)
        Dim rh_l As Single = Val(Text_ALRL.Text)
        Dim t_h As Single = Val(Text_ALTH.Text)
        Dim t_l As Single = Val(Text_ALTL.Text)


        ' In °C the high is capped at AL_High_C and the low is raised to AL_Low_C; °F uses the F
        ' limits. These checks do not wait for focus, so an out-of-range keystroke is replaced at
        ' once.
        If C_F_State = "C" Then

            If t_h > AL_High_C Then
                Text_ALTH.Text = AL_High_C
            End If
            If t_l < AL_Low_C Then
                Text_ALTL.Text = AL_Low_C
            End If

        ElseIf C_F_State = "F" Then

            If t_h > AL_High_F Then
                Text_ALTH.Text = AL_High_F
            End If
            If t_l < AL_Low_F Then
                Text_ALTL.Text = AL_Low_F
            End If

        End If

        ' This compares values read before any clamping above. When the high is below the low, the
        ' high box takes the low box's current text. This rule and the RH low limit wait while the
        ' box is typed in, until it loses focus, so a first digit under the low can be typed on.
        If t_h < t_l And Not sender.Focused Then
            Text_ALTH.Text = Text_ALTL.Text
        End If

        ' The RH high cap applies at once. The RH low is reset to AL_Low_RH when it is at or below
        ' that limit, but only when the sending box is not focused.
        If rh_h > AL_High_RH Then
            Text_ALRH.Text = AL_High_RH
        End If
        If rh_l <= AL_Low_RH And Not sender.Focused Then
            Text_ALRL.Text = AL_Low_RH
        End If

    End Sub

    Private Sub BT_Fname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Fname.Click
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then  '開啓對話匡
            ' Takes the last four characters of the chosen path. For "D:\log\run1.csv", length 15,
            ' Mid starts at position 12 and gives ".csv"; a ".txt" name gives ".txt".
            SaveType = Mid(SaveFileDialog1.FileName, Len(SaveFileDialog1.FileName) - 3, Len(SaveFileDialog1.FileName))
            Text_DataPath.Text = SaveFileDialog1.FileName       ' 把選擇的文件資料顯示於文字匡內
        End If
    End Sub

    Private Sub CHB_T_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_T.CheckedChanged, CHB_R.CheckedChanged
        ' Curves are touched only when the list has rows. Hygrometer_F_1_Load checks both boxes
        ' before the curves are added.
        If ListView1.Items.Count = 0 Then
        Else
            ' Each checkbox sets the visibility of its curve independently. AxisChange and
            ' Invalidate then rescale and redraw the chart.
            If CHB_T.Checked Then
                ZG1.GraphPane.CurveList(0).IsVisible = True
            ElseIf CHB_T.Checked = False Then
                ZG1.GraphPane.CurveList(0).IsVisible = False
            End If

            If CHB_R.Checked Then
                ZG1.GraphPane.CurveList(1).IsVisible = True
            ElseIf CHB_R.Checked = False Then
                ZG1.GraphPane.CurveList(1).IsVisible = False
            End If
            ZG1.AxisChange()
            ZG1.Invalidate()
        End If


    End Sub

    ''' <summary>
    ''' The text the chart shows when the pointer rests on a point: the curve's label, the point's
    ''' value and its count (x). For example, "Temp: 24.5 (Counts: 3)".
    ''' </summary>
    Private Function MyPointValueHandler(ByVal sender As ZedGraph.ZedGraphControl, ByVal pane As ZedGraph.GraphPane, ByVal curve As ZedGraph.CurveItem, ByVal iPt As Integer) As String
        ' iPt indexes the curve's own point list, so X is the sample count and Y is the reading in
        ' the curve's unit.
        Dim pt As ZedGraph.PointPair = curve(iPt)
        Return curve.Label.Text & ": " & pt.Y & " (Counts: " & pt.X & ")"
    End Function

End Class
