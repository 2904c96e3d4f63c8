''' <summary>
''' CheckData compares a reply's checksum with a given one and records its unit letter in
''' C_F_Device, including for a reply whose fields are padded differently.
''' </summary>
Public Class FunTests

    <Fact>
    Sub CheckDataComparesTheChecksumAndTakesTheUnitLetter()
        OnFormThread(
            Sub()
                Data_Receive = "*000001;  75.2 F;  51.6 %RH;82"
                Assert.True(CheckData(Data_Receive, "82"))
                Assert.Equal("F", C_F_Device)
                Assert.False(CheckData(Data_Receive, "83"))

                Data_Receive = "*6;       39.9 C;       51.6 %RH;01"
                Assert.True(CheckData(Data_Receive, "01"))
            End Sub)
    End Sub

End Class
