' Stand-in for the serial thermo-hygrometer, which is not to be had here; not the device itself.
' stubs/device.sh runs it under socat on a pseudo-terminal linked as /dev/ttyUSB0. It reads
' commands ended by CR on standard input and answers on standard output:
'   "*IDN?"  an identification of exactly 33 bytes (CR included) that holds "Mivilio,".
'   "READ?"  the next reading of the readings file named at its start, one reading a line as
'            temperature, unit letter and RH, e.g. "24.0 C 51.6", framed as
'            "*000001;  24.0 C;  51.6 %RH;77" + CR: a running count, each value right-aligned in
'            6 characters, and the low byte, in hex, of the sum of the character codes of
'            characters 1-25. After the last reading it has nothing more to send and is silent.
Module Device

    Sub Main(ByVal args() As String)
        Dim readings() As String = Array.FindAll(IO.File.ReadAllLines(args(0)), Function(l) l.Trim() <> "")
        Dim input As IO.Stream = Console.OpenStandardInput()
        Dim output As IO.Stream = Console.OpenStandardOutput()
        Dim command As String = ""
        Dim count As Integer = 0

        Do
            Dim b As Integer = input.ReadByte()
            If b < 0 Then Exit Do
            If b <> 13 Then
                command &= ChrW(b)
                Continue Do
            End If

            Dim reply As String = ""
            If command.Trim() = "*IDN?" Then
                reply = "Mivilio,TH stand-in,000001,1.0".PadRight(32)
            ElseIf command.Trim() = "READ?" And count < readings.Length Then
                Dim fields() As String = readings(count).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                count += 1
                reply = "*" & count.ToString("000000") & ";" & fields(0).PadLeft(6) & " " & fields(1) & ";" & fields(2).PadLeft(6) & " %RH;"
                Dim sum As Integer = 0
                For i As Integer = 0 To 24
                    sum += AscW(reply(i))
                Next
                reply &= (sum Mod 256).ToString("X2")
            End If
            command = ""

            If reply <> "" Then
                Dim bytes() As Byte = Text.Encoding.ASCII.GetBytes(reply & vbCr)
                output.Write(bytes, 0, bytes.Length)
                output.Flush()
            End If
        Loop
    End Sub

End Module
