Imports System.Reflection

Public Class DisplayTests

    <Fact>
    Sub FahrenheitConvertsLimitsLabelsAndReadingsAndBack()
        OnFormThread(
            Sub()
                ' The second reading comes from the device already in Fahrenheit, so the table
                ' shows both a converted value and one passed through.
                Dim f As Hygrometer_F_1 = Connected("24.0 C 51.6", "77.0 F 50.0")
                f.TabControl1.SelectedIndex = 2
                ' Switching to Fahrenheit converts the limits 13 and 33 C: 13 × 9/5 + 32 = 55.4
                ' and 33 × 9/5 + 32 = 91.4.
                f.RB_F.PerformClick()
                Assert.Equal({"55.4", "91.4"}, {f.Text_ALTL.Text, f.Text_ALTH.Text})
                Assert.Equal({"°F", "°F", "°F"}, {f.Label_CF.Text, f.Label11.Text, f.Label7.Text})
                Assert.Equal("Temp" & vbCrLf & "(°F)", f.ZG1.GraphPane.YAxis.Title.Text)
                Assert.Equal("Temp.(°F)", f.ListView1.Columns(3).Text)

                f.BT_Receive.PerformClick()
                TCount = 198
                Assert.True(WaitFor(Function() Shown.Contains("Completed !"), 20))
                ' 24.0 C becomes 24 × 1.8 + 32 = 75.2, while 77.0 F is kept and shown as 77.
                Assert.Equal({"75.2", "77"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(3).Text))
                Assert.Equal({"77 F", "75.2 F"}, {f.Text_TMax.Text, f.Text_TMin.Text})
                Dim lines() As String = IO.File.ReadAllLines(SavePath)
                Assert.Equal("Counts,Date,Time,Temp(F), RH", lines(2))
                Assert.EndsWith(",75.2,51.6", lines(3))
                Assert.Equal("Max.Tmp:,77 F,(F)", lines(8))

                ' Reconnecting reuses the same form, which stays in Fahrenheit, so switching back
                ' converts 55.4 and 91.4 to 13 and 33.
                Connected("77.0 F 50.0")
                f.TabControl1.SelectedIndex = 2
                f.RB_C.PerformClick()
                Assert.Equal({"13", "33"}, {f.Text_ALTL.Text, f.Text_ALTH.Text})
                Assert.Equal({"°C", "°C", "°C"}, {f.Label_CF.Text, f.Label11.Text, f.Label7.Text})
                Assert.Equal("Temp.(°C)", f.ListView1.Columns(3).Text)
                f.BT_Receive.PerformClick()
                TCount = 199
                Assert.True(WaitFor(Function() Shown.Contains("Completed !"), 20))
                ' 77 F in Celsius is (77 − 32) × 5/9 = 25.
                Assert.Equal("25", f.ListView1.Items(0).SubItems(3).Text)
            End Sub)
    End Sub

    <Fact>
    Sub AlarmLimitsKeepOnlyNumbersWithinTheDeviceRange()
        OnFormThread(
            Sub()
                Dim f As Hygrometer_F_1 = Restarted()
                f.TabControl1.SelectedIndex = 2
                ' A letter typed after 15 is undone and reported, so the box keeps its last
                ' number.
                f.Text_ALTL.Text = "15"
                f.Text_ALTL.SelectionStart = 2
                f.Text_ALTL.SelectedText = "a"
                Assert.Equal("15", f.Text_ALTL.Text)
                Assert.Equal({"Accept only the number!"}, Shown)

                f.Text_ALTH.Text = "80"
                f.Text_ALTL.Text = "-30"
                f.Text_ALRH.Text = "99"
                f.Text_ALRL.Text = "5"
                ' Out-of-range limits are replaced by the nearer end of -19 to 64 for temperature
                ' and 11 to 95 for RH: 80 becomes 64, -30 becomes -19, 99 becomes 95 and 5 becomes
                ' 11.
                Assert.Equal({"-19", "64", "11", "95"}, {f.Text_ALTL.Text, f.Text_ALTH.Text, f.Text_ALRL.Text, f.Text_ALRH.Text})

                f.Text_ALTL.Text = "20"
                f.Text_ALTH.Text = "10"
                ' A high temperature limit below the low one is raised to the low one.
                Assert.Equal("20", f.Text_ALTH.Text)

                ' Typed a digit at a time, as a user types: a high limit under the low, and an RH low
                ' under its limit, stand until the box is left.
                f.Text_ALTL.Text = "13"
                ' While the box has focus, the partial 3 stands although it is below 13 and 11.
                ' Once focus leaves, 5 is raised to the low limit 13 for temperature and to the RH
                ' floor 11.
                For Each box As TextBox In {f.Text_ALTH, f.Text_ALRL}
                    box.Focus()
                    box.Text = ""
                    box.SelectedText = "3"
                    box.SelectedText = "0"
                    Assert.Equal("30", box.Text)
                    box.Text = "5"
                    f.BT_Search.Focus()
                Next
                Assert.Equal({"13", "11"}, {f.Text_ALTH.Text, f.Text_ALRL.Text})

                ' The limits 13, 33, 40 and 70 set at Load are put back, because later tests on
                ' the shared form rely on them.
                f.Text_ALTL.Text = "13"
                f.Text_ALTH.Text = "33"
                f.Text_ALRL.Text = "40"
                f.Text_ALRH.Text = "70"
            End Sub)
    End Sub

    <Fact>
    Sub ChosenTxtFileGetsTabSeparatedLines()
        OnFormThread(
            Sub()
                Dim chosen As String = IO.Path.Combine(IO.Path.GetTempPath(), "mivilio-" & Guid.NewGuid().ToString("N") & ".txt")
                Dim f As Hygrometer_F_1 = Connected("24.0 C 51.6")
                ' Reads a private field of the save dialog by name, so that WhileModal can fill in
                ' the file name and press the dialog's save button.
                Dim Field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.SaveFileDialog1)
                ' The harness runs WhileModal once, from its timer, while the dialog opened by
                ' BT_Fname is showing.
                WhileModal = Sub()
                                 Field("fileNameComboBox").Text = chosen
                                 Field("openSaveButton").PerformClick()
                             End Sub
                f.TabControl1.SelectedIndex = 1
                f.BT_Fname.PerformClick()
                Assert.Equal(chosen, f.Text_DataPath.Text)
                ' Choosing a .txt name sets SaveType, and the file is then written with
                ' tab-separated lines.
                Assert.Equal(".txt", SaveType)

                f.BT_Receive.PerformClick()
                TCount = 199
                Assert.True(WaitFor(Function() Shown.Contains("Completed !"), 20))
                Dim lines() As String = IO.File.ReadAllLines(chosen)
                Dim row As ListViewItem = f.ListView1.Items(0)
                ' The fields follow the CSV order but are separated by tabs, with two tabs between
                ' temperature and RH.
                Assert.Equal("1" & vbTab & row.SubItems(1).Text & vbTab & row.SubItems(2).Text & vbTab & "24" & vbTab & vbTab & "51.6", lines(3))
                Assert.Equal("Sampling time: 2(Sec.)", lines(5))
                ' Putting back the path text and SaveType makes later tests write CSV again.
                f.Text_DataPath.Text = "\Hygrometer\Data\{default}.csv"
                SaveType = ".csv"
            End Sub)
    End Sub

    <Fact>
    Sub UncheckedCurveGetsNoPointsAndTheOtherShowsItsValues()
        OnFormThread(
            Sub()
                Dim f As Hygrometer_F_1 = Connected("24.0 C 51.6", "25.5 C 52.5")
                ' Unchecking RH before Record keeps its curve empty, and checking it again
                ' afterwards adds no points.
                f.CHB_R.Checked = False
                f.BT_Receive.PerformClick()
                TCount = 198
                Assert.True(WaitFor(Function() Shown.Contains("Completed !"), 20))
                f.CHB_R.Checked = True
                Dim curves = f.ZG1.GraphPane.CurveList
                Assert.Equal(0, curves(1).Points.Count)
                Assert.Equal(2, curves(0).Points.Count)

                ' MyPointValueHandler is private, so it is called through reflection with the
                ' temperature curve and point index 1, the second sample.
                Dim handler As MethodInfo = GetType(Hygrometer_F_1).GetMethod("MyPointValueHandler", BindingFlags.NonPublic Or BindingFlags.Instance)
                Assert.Equal("Temp: 25.5 (Counts: 2)", handler.Invoke(f, {f.ZG1, f.ZG1.GraphPane, curves(0), 1}))
            End Sub)
    End Sub

End Class
