''' <summary>
''' Checks the main form as Load leaves it: the sampling-time and count choices with their defaults,
''' the table columns, the two chart curves, the default alarm limits and the port list. It runs
''' before the other test classes, which change the shared form.
''' </summary>
Public Class StartTests

    <Fact>
    Sub MainFormLoadFillsChoicesTableChartAndLimits()
        OnFormThread(
            Sub()
                Dim f As Hygrometer_F_1 = MainForm()

                Assert.Equal({"2", "5", "10", "20", "30", "60", "120", "300", "600"}, f.CB_SP_Time.Items.Cast(Of String))
                Assert.Equal("10", f.CB_SP_Time.Text)
                Assert.Equal("200", f.CB_SP_Times.Items(0))
                Assert.Equal("20000", f.CB_SP_Times.Items(f.CB_SP_Times.Items.Count - 1))
                Assert.Equal("200", f.CB_SP_Times.Text)
                Assert.Equal({"Counts", "Date", "Time", "Temp.(°C)", "Rh(%RH)"}, f.ListView1.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
                Assert.Equal({"Temp", "Rh"}, f.ZG1.GraphPane.CurveList.Select(Function(c) c.Label.Text))
                Assert.Equal({"13", "33", "40", "70"}, {f.Text_ALTL.Text, f.Text_ALTH.Text, f.Text_ALRL.Text, f.Text_ALRH.Text})
                ' With no serial ports, Load shows "Device not found !"; otherwise the list holds
                ' one entry per port.
                If Global.Mivilio.My.MyProject.Computer.Ports.SerialPortNames.Count = 0 Then
                    Assert.Contains("Device not found !", Shown)
                Else
                    Assert.Equal(Global.Mivilio.My.MyProject.Computer.Ports.SerialPortNames.Count, f.CB_Ports.Items.Count)
                End If
            End Sub)
    End Sub

End Class
