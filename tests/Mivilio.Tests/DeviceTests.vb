Public Class DeviceTests

    <Fact>
    Sub SearchDeviceConnectsTheStandInOrFindsNone()
        OnFormThread(
            Sub()
                PlayDevice()
                Dim f As Hygrometer_F_1 = Restarted()
                f.BT_Search.PerformClick()
                Assert.Contains("No available device!", Shown)
                Assert.True(f.BT_Search.Enabled)
                Assert.False(f.BT_Receive.Enabled)

                PlayDevice("24.0 C 51.6")
                f.BT_Search.PerformClick()
                Assert.Equal({"/dev/ttyUSB0"}, f.CB_Ports.Items.Cast(Of String))
                Assert.Equal("Device connected:/dev/ttyUSB0", f.Sys.Text)
                Assert.True(f.SP.IsOpen)
                Assert.True(f.BT_Receive.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub ManualConnectOpensTheChosenPort()
        OnFormThread(
            Sub()
                Dim f As Hygrometer_F_1 = Connected("24.0 C 51.6")
                ' The status text joins the port name and the word with no space between them.
                Assert.Equal("/dev/ttyUSB0Connected!", f.Sys.Text)
                Assert.Equal("/dev/ttyUSB0", f.SP.PortName)
                Assert.True(f.SP.IsOpen)
                Assert.True(f.BT_Receive.Enabled)
                Assert.False(f.BT_Con.Enabled)

                f.SP.Close()
                SearchDevice(f.SP, f.CB_Ports)
                Assert.True(f.SP.IsOpen)
                Assert.Equal("/dev/ttyUSB0", f.SP.PortName)
            End Sub)
    End Sub

    <Fact>
    Sub RecordFillsTableReadoutsLightsChartAndFileUntilCounts()
        OnFormThread(
            Sub()
                Dim f As Hygrometer_F_1 = Connected("24.0 C 51.6", "12.5 C 75.3", "30.2 C 48.2", "36.2 C 50.0")
                f.BT_Receive.PerformClick()
                ' This is set after Record starts: 196 plus the four readings makes 200, the count
                ' the saved file reports, so the run completes after the fourth sample.
                TCount = 196
                Assert.True(WaitFor(Function() Shown.Contains("Completed !"), 30))

                ' Column 0 is the count, 3 the temperature and 4 the RH; readings are reformatted,
                ' so 24.0 shows as 24.
                Dim rows = f.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(0).Text & " " & r.SubItems(3).Text & " " & r.SubItems(4).Text)
                Assert.Equal({"1 24 51.6", "2 12.5 75.3", "3 30.2 48.2", "4 36.2 50"}, rows)
                Assert.Equal("36.2", f.Text_T.Text)
                Assert.Equal("50", f.Text_R.Text)
                Assert.Equal({"36.2 C", "12.5 C", "75.3 %Rh", "48.2 %Rh"}, {f.Text_TMax.Text, f.Text_TMin.Text, f.Text_RMax.Text, f.Text_RMin.Text})
                Assert.Equal(f.ListView1.Items(3).SubItems(2).Text, f.Text_TMaxT.Text)
                Assert.Equal(f.ListView1.Items(1).SubItems(2).Text, f.Text_TMinT.Text)
                ' The last reading, 36.2, is above the 33 high limit, so the temperature light is
                ' red; RH 50 lies within 40 to 70, so its light is green.
                Assert.True(f.PB_R1.Visible And Not f.PB_G1.Visible)
                Assert.Equal(Drawing.Color.Red, f.Text_T.ForeColor)
                Assert.True(f.PB_G2.Visible And Not f.PB_R2.Visible)
                Assert.Equal({24, 12.5, 30.2, 36.2}, Enumerable.Range(0, f.ZG1.GraphPane.CurveList(0).Points.Count).Select(Function(i) f.ZG1.GraphPane.CurveList(0).Points(i).Y))
                Assert.Equal(4, f.ZG1.GraphPane.CurveList(1).Points.Count)

                ' The file has the column header at index 2, the four samples at indexes 3 to 6, a
                ' blank line, then the summary lines.
                Dim lines() As String = IO.File.ReadAllLines(SavePath)
                Assert.Equal("Counts,Date,Time,Temp(C), RH", lines(2))
                Assert.Equal("3," & f.ListView1.Items(2).SubItems(1).Text & "," & f.ListView1.Items(2).SubItems(2).Text & ",30.2,48.2", lines(5))
                Assert.Equal({"", "Sampling time:,2,(Sec.)", "Counts:,200", "Max.Tmp:,36.2 C,(C)", "Min.Tmp:,12.5 C,(C)", "Max.RH:,75.3 %Rh,(%RH)", "Min.RH:,48.2 %Rh,(%RH)"}, lines.Skip(7))
                Assert.Equal("Monitoring Completed !", f.Sys.Text)
                Assert.False(f.Timer_Log.Enabled)
                Assert.True(f.BT_Fname.Enabled And f.Text_DataPath.Enabled And f.RB_F.Enabled And f.CHB_T.Enabled And f.Text_ALTH.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub UnreadableReplyIsDroppedAndSixBadRepliesInARowEndInDeviceError()
        OnFormThread(
            Sub()
                ' The ';' in the second reply's RH moves its checksum field, so it is retried; the
                ' third has a good checksum and no number.
                Dim f As Hygrometer_F_1 = Connected("24.0 C 51.6", "24.1 C 5;1.6", "--.- C 50.0", "24.2 C 52.0")
                f.BT_Receive.PerformClick()
                Assert.True(WaitFor(Function() Shown.Contains("Device Error!"), 30))
                Assert.Equal({"24", "24.2"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(3).Text))
                ' The error closes the port and unlocks Search and Connect, but not Record.
                Assert.False(f.SP.IsOpen)
                Assert.False(f.Timer_Log.Enabled)
                Assert.True(f.BT_Search.Enabled And f.BT_Con.Enabled And Not f.BT_Receive.Enabled)
                Assert.True(f.BT_Fname.Enabled And f.Text_DataPath.Enabled And f.RB_F.Enabled And f.CHB_T.Enabled And f.Text_ALTH.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub PauseHaltsSamplingWhileItsMessageShows()
        OnFormThread(
            Sub()
                Dim f As Hygrometer_F_1 = Connected("24.0 C 51.6", "25.0 C 52.0", "26.0 C 53.0")
                ' Pausing before recording leaves sampling off; Shown is then cleared, so only the
                ' later Pause message is checked.
                f.BT_Stop.PerformClick()
                Assert.False(f.Timer_Log.Enabled)
                Shown.Clear()
                f.BT_Receive.PerformClick()
                Assert.True(WaitFor(Function() f.ListView1.Items.Count = 1, 10))
                Dim samplingWhileShown As Boolean = True
                ' The harness calls OnMsgBox just before it closes a MsgBox, so this captures
                ' whether the sampling timer runs while the Pause message is up; PerformClick
                ' returns only after the box closes.
                OnMsgBox = Sub(text) samplingWhileShown = f.Timer_Log.Enabled
                f.BT_Stop.PerformClick()
                OnMsgBox = Nothing
                Assert.Equal({" Pause!"}, Shown)
                Assert.False(samplingWhileShown)
                ' Once the box closes, sampling resumes and the second reading arrives.
                Assert.True(f.Timer_Log.Enabled)
                Assert.True(WaitFor(Function() f.ListView1.Items.Count = 2, 10))
                ' With the count at 200, the next sample finishes the run.
                TCount = 200
                Assert.True(WaitFor(Function() Shown.Contains("Completed !"), 10))
            End Sub)
    End Sub

End Class
