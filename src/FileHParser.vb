' Reads Intel HEX style records from a file picked in a dialog, optionally unscrambling each hex
' digit with a key line read from the top of the file. OpenFile must run first: it sets file,
' decode and mixer, which ReadMixer, Hex2bin and ParseHexRecord then share. Each ParseHexRecord
' call leaves its result in the public fields dtalen, addr, type, data and err, which Parsefile or
' outside callers read before the next call. CloseFile releases the stream.
Imports System.IO
Imports System.Windows
Imports System.Windows.Forms
Module FileHParser
    Public data(256) As UInteger
    Dim sum As Integer

    Private Function Hex2bin(c As Integer) As Integer
        Dim savec As Integer

        savec = c
        ' In decode mode the character is not hex: each digit takes the next key entry, so midx
        ' must be reset per record.
        If decode Then
            c = CInt((c - mixer(midx) - mix))
            midx += 1
            Return c
        End If

        ' Plain mode maps ASCII hex to 0..15, e.g. "B" (&H42) gives 2+10=11; any other byte sets
        ' err 1 and yields 0.
        If (c >= &H30) And (c <= &H39) Then
            Return CInt(c - &H30)
        ElseIf (c >= &H41) And (c <= &H46) Then
            Return CInt(c - &H41) + 10
        ElseIf (c >= &H61) And (c <= &H66) Then
            Return CInt(c - &H61) + 10
        Else
            err = 1
            Return 0
        End If
    End Function
    Dim midx, mix As Integer
    Private Function Hex2byte(file As Stream) As Integer

        Dim x As Integer
        Dim y As Integer
        x = Hex2bin(file.ReadByte)
        y = Hex2bin(file.ReadByte)
        ' High digit first, e.g. "1F" gives 1*16+15=31. Every byte read feeds the running
        ' checksum.
        y = CInt((x * 16 + y))
        sum += y
        Return y
    End Function
    Dim mixer() As Byte
    Dim algo As Char

    Private Function ReadMixer() As Integer
        Dim i As Integer
        Dim b As Byte


        ReDim Preserve mixer(49)
        ' Takes at most 47 bytes, stopping at the first CR or LF, and stores each as its offset
        ' from "0".
        For i = 0 To 46
            b = file.ReadByte
            If b = &HA Or b = &HD Then Exit For
            mixer(i) = Convert.ToByte(b - Asc("0"))
        Next i
        ' The second character of the key line must be "A"; otherwise the file is rejected and 0
        ' is returned.
        algo = Convert.ToChar(mixer(1) + &H30)

        If (algo <> "A") Then
            MessageBox.Show("Invalid file format")
            Return 0
        End If
        Return 1
    End Function

    Function Parse() As Integer
        Return ParseHexRecord()
    End Function

    Public dtalen As Integer
    Public addr As UInt32
    Public extAdr As UInt32
    Public type As Integer
    Dim file As System.IO.Stream
    Public fname As String
    Public decode As Boolean

    Private Function ParseHexRecord() As Integer
        Dim a As Integer
        Dim b As Integer

        err = 0
        sum = 0
        ' Only CR and LF may come before ":". End of stream makes ReadByte return -1, which also
        ' gives err 3.
        Do While True
            a = file.ReadByte
            If a = Asc(":") Then Exit Do

            If (a <> &HA) And (a <> &HD) Then
                err = 3
                Return err
            End If
        Loop

        midx = 2
        ' In encoded files a raw offset byte follows ":" and is applied to every digit of this
        ' record.
        If decode Then mix = file.ReadByte
        dtalen = Hex2byte(file)
        b = Hex2byte(file)
        a = Hex2byte(file)
        ' The address is big-endian: the first byte is the high one.
        addr = CUInt((b * &H100 + a))
        type = Hex2byte(file)
        If type = 1 Then type = type

        For i As Integer = 1 To dtalen
            data(i - 1) = Hex2byte(file)
        Next i

        ' Two's complement of the low byte of the sum, e.g. sum &H1F3 gives &H0D; a mismatch with
        ' the stored byte sets err 2.
        a = Not sum
        a += 1
        a = (a And &HFF)

        b = Hex2byte(file)
        If (b <> a) Then err = 2
        Return err
    End Function


    Public Function OpenFile(firmware As Integer) As Integer
        Dim dlg As New OpenFileDialog
        Dim rc As DialogResult
        Dim lastDir As String

        mixer = Nothing
        ' Codes 1 to 4 open encoded firmware; 0 opens a plain text file.
        If firmware = 1 Then
            decode = True
            dlg.FileName = "Firmware.osd"
            dlg.Filter = ("OSD firmware (*.osd)|*.osd")
        End If

        If firmware = 2 Then
            decode = True
            dlg.FileName = "Firmware.ap"
            dlg.Filter = ("Autopilot firmware (*.ap)|*.ap")
        End If
        If firmware = 3 Then
            decode = True
            dlg.FileName = "Firmware.gs"
            dlg.Filter = ("GroundStation firmware (*.gs)|*.gs")
        End If
        If firmware = 4 Then
            decode = True
            dlg.FileName = "Firmware.de"
            dlg.Filter = ("Dedalus firmware (*.de)|*.de")
        End If
        If firmware = 0 Then
            decode = False
            dlg.FileName = "Language.txt"
            dlg.Filter = ("language file (*.txt)|*.txt")
        End If

        ' The last folder is remembered per code under the setting "Path" plus the code.
        lastDir = My.Settings("Path" & firmware.ToString)
        If lastDir <> "" Then dlg.InitialDirectory = lastDir

        extAdr = 0
        err = 0
        fname = ""
        file = Nothing

        rc = dlg.ShowDialog
        If rc = DialogResult.OK Then
            fname = dlg.FileName
            file = dlg.OpenFile
            My.Settings("Path" & firmware.ToString) = Path.GetDirectoryName(fname)

            If decode AndAlso ReadMixer() = 0 Then
                file.Close()
                Return 0
            Else
                ' Returns the stream length on success, 0 on cancel or a rejected key line.
                Return file.Length
            End If
        End If
        Return 0
    End Function

    Public Sub CloseFile()
        If file IsNot Nothing Then
            file.Close()
            file = Nothing
        End If

    End Sub
    Public err As Integer
    Public Sub Parsefile()

        If file Is Nothing Then Exit Sub
        ' Stops on the first error or an end-of-file record (type 1); err stays 0 in the second
        ' case.
        Do While True
            ParseHexRecord()
            If err Then Exit Do

            Select Case type
                Case 0
                    addr += extAdr
                    If (MessageBox.Show("data" & vbLf &
                            "addr=" & addr.ToString & vbLf &
                            "len=" & dtalen.ToString, "result", MessageBoxButtons.OKCancel) <> DialogResult.OK) Then
                        Return
                    End If
                Case 1
                    'eof
                    Exit Do
                Case 4
                    ' Type 4 sets the upper 16 address bits, e.g. data &H08,&H00 gives &H08000000,
                    ' added to later type 0 addresses.
                    extAdr = CUInt((data(0) * &H100 + data(1)) * &H10000)
            End Select
        Loop
        MessageBox.Show("error:" & err.ToString)

    End Sub
    Public Sub SetExtAddr()
        ' Lets a caller of Parse apply a type 4 record itself.
        extAdr = CUInt((data(0) * &H100 + data(1)) * &H10000)
    End Sub

End Module
