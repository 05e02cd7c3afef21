' Finds one USB HID device by vendor and product id, keeps an open handle and streams to it, and
' exchanges fixed-size reports with it for status queries, API reads and writes, and flash
' programming from a parsed file. Initialise stores the ids and the form. FindTheHid scans the HID
' paths, keeps the matching handle and reopens it for reading and writing. The command methods,
' except ReadAPI1_buf, call FindTheHid themselves whenever myDeviceDetected is False. Each
' exchange builds a ReportBuf with a command and address, sends it through WriteHID and, where a
' reply is expected, fetches it through ReadHID into the same buffer, while the sema flag makes
' WriteHID, ReadHID and ReadReport wait for one another.
Option Explicit On
Imports System.Runtime.InteropServices  'allows us to use DLLImport
Imports System.IO                       'allows File creation and reading
Imports Microsoft.Win32.SafeHandles


Public Class HID_connector

    ' for device management
    ' from MSFT example - SnapshotWin7Devices

    Dim deviceNotificationHandle As IntPtr                              ' The handle for device notifications.

    ''' <summary>
    ''' Set True only when FindTheHid matches the device but cannot reopen it for reading and
    ''' writing; hidHandle then holds that invalid handle and no streams are created.
    ''' </summary>
    Dim exclusiveAccess As Boolean                                      ' True to request exclusive access for the device.

    ''' <summary>
    ''' Both streams wrap the same hidHandle with a buffer of one Output report, and they are
    ''' created only when the device reports a non-zero Output report length.
    ''' </summary>
    Dim fileStreamdevicedata As FileStream                              ' Object for reading and writing to the device.
    Dim readStream As FileStream
    ''' <summary>
    ''' FindTheHid first opens this handle with no access, only to read attributes and capabilities,
    ''' then reopens the matched path for read and write; ReadHID uses it directly, while the
    ''' streams read and write through it.
    ''' </summary>
    Dim hidHandle As SafeFileHandle                                     ' The handle for learning about the device and exchanging Feature reports.
    Dim hidUsage As String                                              ' The top-level usage ID of the device.
    Dim myDevicePathName As String
    Dim MyDeviceManagement As New DeviceManagement
    Dim myHid As New Hid
    ''' <summary>
    ''' Keeps FindTheHid from registering for notifications more than once; only CloseCommunications
    ''' clears it, so a removal handled by OnDeviceChange keeps the registration alive.
    ''' </summary>
    Dim registeredForNotifications As Boolean = False
    ''' <summary>
    ''' Its window handle receives the device notifications and its name goes to
    ''' Hid.DisplayException, so Initialise must set it before FindTheHid runs.
    ''' </summary>
    Friend FrmMy As Form                                                ' A form to pass to objects that require it.

    '   These used to be for testing the Serial Number command
    Public myProductID As Integer
    Public myVendorID As Integer
    Public SerialNumber As String
    Public HardwareID As String
    Public HWVersion As String
    Public BootVer As Integer
    Public strBoot As String
    Public status As String
    ''' <summary>
    ''' When False, the command methods go back into FindTheHid before talking to the device; it
    ''' becomes True only on a vendor and product match and is cleared at the start of each search,
    ''' on removal and on close.
    ''' </summary>
    Public myDeviceDetected As Boolean
    Public myName As String
    ''' <summary>
    ''' Placeholder written into the identity fields at the start of each search and by Firmware
    ''' before a reply arrives.
    ''' </summary>
    Public unknown As String = "Unknown"

    ''' <summary>
    ''' Busy flag shared by WriteHID, ReadHID and ReadReport: each one spins while it is True, sets
    ''' it for its own exchange and clears it afterwards.
    ''' </summary>
    Private sema As Boolean = False
    Public ext_firmware As String
    Public ext_backup As String

    Public led As Integer

    ''' <summary>
    ''' Kept as a field so that, after ReadAPI1_Long returns, callers can still read other parts of
    ''' the last reply.
    ''' </summary>
    Public api1buf As ReportBuf
    Public firmVer As String

    Public api1_err As String
    ''' <summary>
    ''' Filled by ReadAPI1_Long with the first ten long values of the last reply; Serial reads
    ''' api1_l0 to choose the model letter.
    ''' </summary>
    Public api1_l0, api1_l1, api1_l2, api1_l3, api1_l4, api1_l5, api1_l6, api1_l7, api1_l8, api1_l9 As Long

    ' The USB vendor id and the product id of each device, as callers pass them to Initialise.
    Public Const VENDOR_ID As Integer = &H483
    Public Const PRODUCT_ID_OSD As Integer = &H5750
    Public Const PRODUCT_ID_AP As Integer = &H5751
    Public Const PRODUCT_ID_GS As Integer = &H5752


    '*****************************************************************************
    '  Initialise
    '*****************************************************************************
    Sub Initialise(ByVal name As String, ByVal frm As Form, vendor As Integer, product As Integer)
        ' Must run before FindTheHid, because the search compares devices against the stored
        ' vendor and product ids; the fresh Hid object gets its capabilities from the next search.
        myHid = New Hid()
        FrmMy = frm
        myName = name
        myProductID = product
        myVendorID = vendor

    End Sub


    '*****************************************************************************
    '  FindtheHid
    '*****************************************************************************
    Public Function FindTheHid(ByVal msg As Integer) As Boolean
        Dim foundDevice As Boolean
        Dim myDevicePathNames(127) As String
        Dim hidGuid As Guid
        Dim inputReportBuffer As Byte() = Nothing
        Dim deviceIndex As Int32
        Dim outputReportBuffer As Byte() = Nothing
        Dim success As Boolean

        ' The identity fields go back to the placeholder on every search, so values read from an
        ' earlier device do not carry over until Serial and Firmware read them again.
        SerialNumber = unknown
        HardwareID = unknown
        HWVersion = unknown
        firmVer = unknown
        strBoot = unknown

        Try
            myDeviceDetected = False

            ' The HidD_GetHidGuid routine returns the device interface GUID for HIDClass devices.

            Hid.HidD_GetHidGuid(hidGuid)

            ' Fill an array with the device path names of all attached HID devices.
            foundDevice = MyDeviceManagement.FindDeviceFromGuid(hidGuid, myDevicePathNames)

            ' FindDeviceFromGuid fills myDevicePathNames with the paths of the HID interfaces
            ' present; when it reports none, nothing below runs and myDeviceDetected stays False.
            If (foundDevice) Then

                '  We have a device.  Open a handle to the device.
                '  Start looking from the first HID in the list.
                deviceIndex = 0

                ' Walks the path list in order and stops at the first match, so with two identical
                ' devices attached the one at the lower index is used; the scan also ends after
                ' the last array slot.
                Do

                    ' Access 0 opens the device for querying only; read and write access is
                    ' requested later, once the ids match.
                    hidHandle = FileIO.CreateFile(myDevicePathNames(deviceIndex), 0, FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, IntPtr.Zero, FileIO.OPEN_EXISTING, 0, 0)

                    '  Return values specify whether the handle is read only (0), write only (1), or both read and write(>=2)

                    If (Not (hidHandle.IsInvalid)) Then
                        '  The returned handle is valid.  Get the device's attributes.

                        myHid.DeviceAttributes.Size = Marshal.SizeOf(myHid.DeviceAttributes)
                        success = Hid.HidD_GetAttributes(hidHandle, myHid.DeviceAttributes)

                        If (success) Then

                            ' Only an exact vendor and product match keeps this handle open and
                            ' records its path; every non-matching or unreadable device has its
                            ' handle closed before the next path is tried.
                            If (myHid.DeviceAttributes.VendorID = myVendorID) And (myHid.DeviceAttributes.ProductID = myProductID) Then
                                status = myName & " detected"
                                myDeviceDetected = True
                                myDevicePathName = myDevicePathNames(deviceIndex)

                            Else
                                ' It's not a match, so close the handle.
                                myDeviceDetected = False
                                hidHandle.Close()
                            End If
                        Else
                            ' There was a problem in retrieving the information.
                            myDeviceDetected = False
                            hidHandle.Close()
                        End If

                    End If

                    ' Keep looking until we find the device or there are no devices left to examine.
                    deviceIndex = deviceIndex + 1

                Loop Until (myDeviceDetected = True Or deviceIndex = myDevicePathNames.Length)

            End If

            If (myDeviceDetected = True) Then


                '  Register to receive notifications if a device is attached or removed.

                success = True

                ' Registration happens once until notifications are stopped. A failed attempt leaves the flag
                ' False, so the next search tries again.
                If (registeredForNotifications = False) Then
                    ' Notifications are tied to FrmMy's window and to the matched path;
                    ' OnDeviceChange later compares incoming messages against myDevicePathName.
                    success = MyDeviceManagement.RegisterForDeviceNotifications(myDevicePathName, FrmMy.Handle, hidGuid, deviceNotificationHandle)
                    registeredForNotifications = success
                End If

                ' Get the device's capabilities.
                ' (Find out the sizes of the device's reports and buffers.)

                myHid.Capabilities = myHid.GetDeviceCapabilities(hidHandle)

                ' The query handle is swapped for a read/write one only when registration
                ' succeeded now or earlier; otherwise the function still returns True, with the
                ' query-only handle kept.
                If (success = True) Then

                    ' The capabilities have already been read through this handle, so it can be
                    ' closed and the same path reopened with GENERIC_READ and GENERIC_WRITE.
                    hidHandle.Close()

                    '  Get a handle for writing Output reports.
                    hidHandle = FileIO.CreateFile(myDevicePathName, FileIO.GENERIC_WRITE Or FileIO.GENERIC_READ, FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, IntPtr.Zero, FileIO.OPEN_EXISTING, 0, 0)

                    ' A failed open here does not clear myDeviceDetected; it only sets
                    ' exclusiveAccess, so later exchanges through the invalid handle fail inside
                    ' the read and write methods.
                    If hidHandle.IsInvalid Then

                        exclusiveAccess = True

                    Else

                        '  Prepare to read and write Output reports.

                        If myHid.Capabilities.OutputReportByteLength > 0 Then

                            ' The write stream's buffer holds exactly one Output report, and the
                            ' read stream is sized from that same Output report length.
                            fileStreamdevicedata = New FileStream(hidHandle, FileAccess.Write, myHid.Capabilities.OutputReportByteLength, False)

                            readStream = New FileStream(hidHandle, FileAccess.Read, myHid.Capabilities.OutputReportByteLength, False)

                        Else

                        End If


                        If (myHid.Capabilities.OutputReportByteLength > 0) Then
                            Array.Resize(outputReportBuffer, myHid.Capabilities.OutputReportByteLength)
                        End If
                        '  Otherwise keep the existing buffer size.
                        '  An Output report can send extra bytes to the device.

                        myHid.FlushQueue(hidHandle)

                    End If



                End If

            Else
                ' msg decides whether a failed search also shows a message box: ProgramFromFile,
                ' WriteRegister and the write methods pass 1, while the read methods pass 0.
                status = myName & " not found"
                If msg <> 0 Then MessageBox.Show(status)
            End If

            Return myDeviceDetected

        Catch ex As Exception
            ' The exception is shown with the form's name and then rethrown, so callers still see
            ' the failure.
            Hid.DisplayException(FrmMy.Name, ex)
            Throw
        End Try

    End Function

    '*****************************************************************************
    '  CloseCommunications
    '*****************************************************************************
    Sub CloseCommunications()

        ' Each stream close is wrapped on its own, so an exception on one still lets the other
        ' stream and the handle be closed.
        If (fileStreamdevicedata IsNot Nothing) Then
            Try
                fileStreamdevicedata.Close()
            Catch
                '  Do nothing. This happens if the stream isn't open.
            End Try
        End If

        If (readStream IsNot Nothing) Then
            Try
                readStream.Close()
            Catch
                '  Do nothing. This happens if the stream isn't open.
            End Try
        End If
        ' cleaning end without this caused bugs for subsequent runs

        If (hidHandle IsNot Nothing) Then
            If (Not (hidHandle.IsInvalid)) Then
                hidHandle.Close()
            End If
        End If

        ' Stopping notifications and clearing the flag lets the next FindTheHid register again,
        ' and clearing myDeviceDetected makes the next command search before sending.
        MyDeviceManagement.StopReceivingDeviceNotifications(deviceNotificationHandle)
        registeredForNotifications = False

        myDeviceDetected = False

    End Sub


    '*****************************************************************************
    '  GetInputReportBufferSize
    '*****************************************************************************
    Private Sub GetInputReportBufferSize()
        Dim inputBufferSize As Integer

        Try
            ' Errors from the buffer-count query are shown through Hid.DisplayException and then
            ' rethrown.
            myHid.GetNumberOfInputBuffers(hidHandle, inputBufferSize)

        Catch ex As Exception
            Hid.DisplayException(FrmMy.Name, ex)
            Throw
        End Try

    End Sub

    '*****************************************************************************
    '  OnDeviceChange
    '  Called in response to WM_DEVICECHANGE.
    '*****************************************************************************
    Friend Sub OnDeviceChange(ByVal m As Message)
        ' Arrival only updates status and opens nothing; the device is reopened by the next
        ' command, which sees myDeviceDetected False and calls FindTheHid.
        Try

            ' WParam contains an event code.

            If (m.WParam.ToInt32 = DeviceManagement.DBT_DEVICEARRIVAL) Then

                ' If it is our device, report that it was attached.

                If MyDeviceManagement.DeviceNameMatch(m, myDevicePathName) Then
                    status = myName & " attached"
                End If

            ElseIf (m.WParam.ToInt32 = DeviceManagement.DBT_DEVICEREMOVECOMPLETE) Then

                ' If our device was removed, set myDeviceDetected false
                ' and close the handles.

                If MyDeviceManagement.DeviceNameMatch(m, myDevicePathName) Then
                    ' Removal closes the streams and the handle as CloseCommunications does, but
                    ' it keeps the notification registration, so a later reattach still reaches
                    ' this method.
                    status = myName & " removed"
                    If (fileStreamdevicedata IsNot Nothing) Then
                        Try
                            fileStreamdevicedata.Close()
                        Catch
                            '  Do nothing. This happens if the stream isn't open.
                        End Try
                    End If

                    If (readStream IsNot Nothing) Then
                        Try
                            readStream.Close()
                        Catch
                            '  Do nothing. This happens if the stream isn't open.
                        End Try
                    End If
                    ' cleaning end without this caused bugs for subsequent runs

                    If (hidHandle IsNot Nothing) Then
                        If (Not (hidHandle.IsInvalid)) Then
                            hidHandle.Close()
                        End If
                    End If

                    myDeviceDetected = False
                End If
            End If

        Catch ex As Exception   '  Catches generic exception.

            Hid.DisplayException(FrmMy.Name, ex)
            Throw

        End Try

    End Sub

    '*****************************************************************************
    ' WriteHID(buf())
    '*****************************************************************************
    Public Function WriteHID(ByRef outputReportBuffer As Byte()) As Boolean
        ' Waits until no other exchange holds sema; the flag is cleared after the write attempts,
        ' whether or not they succeeded.
        While sema
        End While
        sema = True
        Dim written As Boolean = False
        Dim loop_no As Integer = 0
        ' Always writes OutputReportByteLength bytes from the start of the buffer, so the buffer
        ' must be at least that long.
        While Not written
            Try
                fileStreamdevicedata.Write(outputReportBuffer, 0, myHid.Capabilities.OutputReportByteLength)
                written = True
            Catch ex As Exception
                loop_no += 1
                ' Any exception counts as a failed write, including a stream that was never
                ' created. loop_no passes 10 on the eleventh failure, so there are at most eleven
                ' attempts with about 100 ms of waiting before False is returned.
                If loop_no > 10 Then Exit While
                Threading.Thread.Sleep(10)
            End Try
        End While
        sema = False
        Return written
    End Function

    '*****************************************************************************
    ' ReadHID(buf())
    '*****************************************************************************
    Public Function ReadHID(ByRef inputReportBuffer As Byte()) As Boolean
        While sema
        End While
        sema = True
        Dim read As Boolean = False

        ' With no Input report, the buffer is left as it is and False is returned. Otherwise the
        ' ByRef parameter lets the resized, zeroed array replace the caller's array, for example
        ' hidbuf.buffer.
        If (myHid.Capabilities.InputReportByteLength > 0) Then

            '  Don't attempt to read input reports if the HID doesn't have an input report.

            '  Set the size of the Input report buffer. 
            Array.Resize(inputReportBuffer, myHid.Capabilities.InputReportByteLength)

            Dim i As Integer
            For i = 0 To myHid.Capabilities.InputReportByteLength - 1
                inputReportBuffer(i) = 0
            Next

            ' The reply comes through a control transfer on hidHandle rather than through
            ' readStream, so this read does not depend on the streams.
            read = myHid.GetInputReportViaControlTransfer(hidHandle, inputReportBuffer)

        End If

        sema = False
        Return read
    End Function

    '*****************************************************************************
    ' ReadReport(buf())
    '*****************************************************************************
    Public Function ReadReport(ByRef inputReportBuffer As Byte()) As Boolean
        ' Unlike ReadHID, this method reads through readStream and releases sema in a Finally
        ' block, so an exception from the read still clears the flag.
        While sema
        End While
        sema = True
        Dim read As Boolean = False

        Try
        If (myHid.Capabilities.InputReportByteLength > 0) Then
            '  Set the size of the Input report buffer. 
            Array.Resize(inputReportBuffer, myHid.Capabilities.InputReportByteLength)

            Dim i, bytesRead As Integer
            For i = 0 To myHid.Capabilities.InputReportByteLength - 1
                inputReportBuffer(i) = 0
            Next

            bytesRead = readStream.Read(inputReportBuffer, 0, myHid.Capabilities.OutputReportByteLength)
            ' Only a read that returns exactly 49 bytes counts as success; any other count leaves
            ' read False, and the buffer keeps whatever arrived.
            If (bytesRead = 49) Then read = True

        End If

        Finally
            sema = False
        End Try
        Return read

    End Function

    '*****************************************************************************
    ' ProgramFromFile
    '*****************************************************************************
    Public Sub ProgramFromFile(ByVal bar As ToolStripProgressBar, ByVal flash As Int32, register As DeviceRegister)
        Dim hidbuf As ReportBuf
        Dim i, N_rows As Integer
        Dim T_Cycles As Int32

        Dim A As UInt32
        Dim A0 As UInt32
        Dim sumdta As Int64
        Dim retMsg As String = "Done."
        Dim hexOpen As Boolean = False

        Dim ccr As UInt64

        '-----------------
        ' open the file
        '------------------------------------------------------

        sumdta = 0

        ' Progress starts at zero. With no device, the search shows a message and the method
        ' returns before the file is opened.
        bar.Value = 0
        If Not myDeviceDetected Then FindTheHid(1)
        If Not myDeviceDetected Then Exit Sub

        Try
            ' OpenFile receives flash and returns a row count, which becomes the bar's first
            ' maximum; zero rows end the method before any command is sent.
            N_rows = FileHParser.OpenFile(flash)
            If N_rows = 0 Then Exit Sub
            hexOpen = True

            hidbuf = New ReportBuf
            hidbuf.SetCmd(6)

            '---- all OK -----------------------------------------------------

            bar.Maximum = N_rows
            bar.MarqueeAnimationSpeed = 200

            ' A pass that sees &H21 in reply byte 6 leaves the loop, and the pass with T_Cycles =
            ' 4 that does not see it shows an error and returns, so at most five rounds of write,
            ' 20 ms wait and read take place.
            For T_Cycles = 0 To 5
                If Not WriteHID(hidbuf.buffer) Then
                    MessageBox.Show("Error initialising programming mode" & vbCrLf & "Please try again.")
                    Exit Sub
                End If
                Threading.Thread.Sleep(20)
                hidbuf.buffer(1) = 0
                If Not ReadHID(hidbuf.buffer) Then
                    MessageBox.Show("Error reading programming mode" & vbCrLf & "Please try again.")
                    Exit Sub
                End If
                If hidbuf.buffer(6) = &H21 Then
                    Exit For
                End If
                If T_Cycles >= 4 Then
                    MessageBox.Show("Error entering programming mode" & vbCrLf & "Please try again.")
                    Exit Sub
                End If
            Next

            ' Only flash 0 sends command 75 with a fixed address, and that address also seeds
            ' FileHParser.extAdr before the first record is parsed.
            If flash = 0 Then
                FileHParser.extAdr = &H8079000   '134,713,344
                hidbuf.SetCmd(75)
                hidbuf.SetAddr(FileHParser.extAdr)
                If Not WriteHID(hidbuf.buffer) Then
                    MessageBox.Show("Error initialising flash" & vbCrLf & "Please try again.")
                    Exit Sub
                End If
            End If


            ' Parse returns 0 while it has read a record. Each record moves the bar by 44, and
            ' Maximum is first raised whenever Value + 44 would reach it: Maximum 100 with Value
            ' 60 becomes Maximum 105 before Value becomes 104.
            Do While FileHParser.Parse() = 0

                '-----------------
                ' parse each row and send it
                '-------------------------------------------
                If bar.Maximum <= bar.Value + 44 Then bar.Maximum = bar.Value + 44 + 1
                bar.Value += 44
                ' Record types come from the parser; any type other than 0, 1 or 4 is skipped
                ' without a packet being sent.
                Select Case FileHParser.type
                    Case 0
                        ' A0 is the absolute address of the record's first byte. A holds the
                        ' address where the next record should start: the first data record sets
                        ' it, and a record at &H100 with 16 bytes moves it to &H110.
                        A0 = FileHParser.extAdr + FileHParser.addr  ' A0 = canon addr of byte 0
                        ' A wrong length or a gap in the addresses only shows a message box; the
                        ' record is still sent and A still advances.
                        If A <> 0 Then    ' if multiline
                            If FileHParser.dtalen <> 4 And FileHParser.dtalen <> 8 And FileHParser.dtalen <> 12 And FileHParser.dtalen <> 16 Then
                                MessageBox.Show("Not aligned!")

                            End If
                            If A <> A0 Then    ' line is not a continuation
                                MessageBox.Show("Addr error!")

                            End If

                        Else
                            A = A0
                        End If

                        A = A + FileHParser.dtalen   ' next expected address
                        hidbuf.SetCmd(73)   'Write FLASH/EEP

                        hidbuf.SetAddr(A0)
                        ' After the command and address, the packet carries a length byte, a zero
                        ' byte and then the data bytes.
                        hidbuf.AddByte(CByte(FileHParser.dtalen))
                        hidbuf.AddByte(0)       'Reserve
                        Dim b As Byte
                        For i = 0 To FileHParser.dtalen - 1
                            ' Each data value keeps only its low 8 bits. The running sum adds
                            ' even-index bytes as they are and odd-index bytes times 256, so bytes
                            ' &H12 and &H34 add &H3412.
                            b = CByte(FileHParser.data(i) And &HFFL)
                            hidbuf.AddByte(b)
                            If (i And 1) = 0 Then
                                sumdta = (sumdta + b) And &HFFFFFFFFFFFFFFFFL ' hi byte
                            Else
                                sumdta = (sumdta + b * 256) And &HFFFFFFFFFFFFFFFFL ' lo byte
                            End If
                        Next

                        ' Any failed record write resets the bar and abandons programming; the
                        ' Finally block still closes the file.
                        If Not WriteHID(hidbuf.buffer) Then
                            MessageBox.Show("Error sending FLASH data: Addr=" & Hex(A0) & vbCrLf & "Please try again.")
                            bar.Value = 0
                            Exit Sub
                        End If


                    Case 1  ' EOF
                        Exit Do

                    Case 4   ' Exte addr
                        FileHParser.SetExtAddr()
                End Select
                ' DoEvents lets the form repaint the bar during this loop, which runs on the
                ' caller's thread.
                Application.DoEvents()
            Loop
            FileHParser.CloseFile()
            hexOpen = False

            ' A non-zero Parse result and the end record both leave the loop, so the parser's err
            ' value decides whether the run failed.
            If FileHParser.err <> 0 Then
                MessageBox.Show("Error: " & FileHParser.err.ToString & vbCrLf & "Please try again.")
                bar.Value = 0
                Exit Sub
            End If


            ' Command 71 is sent only when flash is non-zero; for flash 0 the status read follows
            ' the last data record directly.
            If flash <> 0 Then   ' we need to chk time
                hidbuf.SetCmd(71)
                If Not WriteHID(hidbuf.buffer) Then
                    MessageBox.Show("Error finishing programming" & vbCrLf & "Please try again.")
                    bar.Value = 0
                    Exit Sub
                End If
            End If


            If Not ReadHID(hidbuf.buffer) Then
                MessageBox.Show("Error reading status." & vbCrLf & "Please try again.")
                bar.Value = 0
                Exit Sub
            End If

            ' A zero in reply byte 0 means success. The reply's address field is then compared
            ' with the masked data sum, and a mismatch only warns, so registration and command 70
            ' still follow.
            If hidbuf.GetByte(0) = 0 Then
                ccr = hidbuf.GetAddr()
                sumdta = sumdta And &H80000000FFFFFFFFL

                If ccr <> sumdta Then MessageBox.Show("Programming error (CRC)." & vbCrLf & "Please try again.")


                ' Registration runs only for a non-zero flash with an opened register, and its
                ' message replaces "Done." in the final message box.
                If register.opened And flash <> 0 Then
                    retMsg = WriteRegister(register, flash)
                End If
            Else
                MessageBox.Show("Programming error: " & hidbuf.GetByte(0).ToString & vbCrLf & "Please try again.")
            End If

            ' finally set running mode and reconnect
            hidbuf.SetCmd(70)
            ' Command 70 is sent whatever the status reply said, and its result is ignored.
            If Not WriteHID(hidbuf.buffer) Then
                ' not much can be done if this fails
            End If

        Catch ex As Exception
            ' Any exception shows the last value A0 held, resets the bar and returns before the
            ' closing animation and result message.
            MessageBox.Show(ex.Message & vbCrLf & "Addr=" & Hex(A0) & vbCrLf & "Please try again.")
            bar.Value = 0
            Exit Sub
        Finally
            ' hexOpen is cleared after a normal close, so once OpenFile has returned rows the file
            ' is closed exactly once on each way out of the Try block.
            If hexOpen Then FileHParser.CloseFile()
        End Try

        ' This is reached only when no step returned early: the bar fills in ten 100 ms steps,
        ' about one second, before the result message.
        bar.Maximum = 10
        bar.Value = 0
        While bar.Value < 10
            bar.Value += 1
            Threading.Thread.Sleep(100)
        End While
        bar.Value = 0

        MessageBox.Show(retMsg)
    End Sub

    '*****************************************************************************
    ' Write keeper register
    '*****************************************************************************
    Public Function WriteRegister(register As DeviceRegister, flash As Int32) As String
        Dim hidbuf As ReportBuf
        Dim R1 As ULong
        Dim DID_hex As String = ""
        Dim i As Integer
        Dim device As String
        Dim sn_new_txt As String
        Dim sn_new As Integer

        ' Returns an empty string when the register is not opened or no device is found; otherwise
        ' it returns an error text or a "Done." message.
        If Not register.opened Then Return ""
        '------------------
        ' write data to control-side keeper  
        If Not myDeviceDetected Then FindTheHid(1)
        If Not myDeviceDetected Then Return ""

        hidbuf = New ReportBuf

        '  first get S/N
        hidbuf.SetCmd(2)
        ' Command 2 with this address reads back the stored serial number as the first unsigned
        ' long of the reply.
        hidbuf.SetAddr(&H8007800L)
        If Not WriteHID(hidbuf.buffer) Then Return "Error sending S/N request"
        If Not ReadHID(hidbuf.buffer) Then Return "Error reading S/N"
        R1 = hidbuf.GetNULong(0)

        ' A serial number strictly between 10000 and 999999 counts as already assigned, so nothing
        ' is registered; for example, 12345 returns "Done. Existing S/N=12345".
        If (R1 > 10000) And (R1 < 999999) Then
            Return "Done. Existing S/N=" & R1.ToString
        End If

        '  Now get the ID

        For i = 0 To 2
            hidbuf.SetCmd(2)
            ' Three reads at the base address plus 0, 4 and 8 give three words, whose hex forms
            ' are joined with "-", as in "1A2B-3C4D-5E6F".
            hidbuf.SetAddr(536868840 + i * 4)
            If Not WriteHID(hidbuf.buffer) Then Return "Error sending UID request"
            If Not ReadHID(hidbuf.buffer) Then Return "Error reading UID"
            R1 = hidbuf.GetNULong(0)
            If DID_hex <> "" Then DID_hex &= "-"
            DID_hex &= Hex(R1)
        Next

        ' Val reads only the leading number of HWVersion, so a model letter added by Serial such
        ' as " L" is dropped, and "Unknown" gives 0.
        Dim hwv As Integer = CInt(Val(HWVersion))
        device = myName
        ' With flash 4 the device is registered under the name DE instead of myName.
        If flash = 4 Then device = "DE"
        ' Register returns the new serial number as text; an empty result ends the method before
        ' anything is written to the device.
        sn_new_txt = register.Register(device, DID_hex, hwv, "", "")
        If sn_new_txt = "" Then Return "Error logging data"
        sn_new = Val(sn_new_txt)

        ' Command 79 writes the new number as an unsigned long at a fixed address. No reply is
        ' read, so success only means the report was sent.
        hidbuf.SetCmd(79)
        hidbuf.SetAddr(134248448)
        hidbuf.AddUlong(sn_new)
        ' write S/N
        If Not WriteHID(hidbuf.buffer) Then Return "Error sending S/N request"
        Return "Done. New S/N=" & sn_new_txt

    End Function

    '*****************************************************************************
    ' Firmware
    '*****************************************************************************
    Public Function Firmware() As String
        Dim hidbuf As ReportBuf

        ' firmVer is reset first, so it stays "Unknown" whenever the device is missing or an
        ' exchange fails.
        firmVer = unknown
        If Not myDeviceDetected Then FindTheHid(0)
        If Not myDeviceDetected Then Return "Device not connected"

        hidbuf = New ReportBuf

        ' Command 9 with address 1 asks for API item 1, and the reply is read back as text; the 20
        ' ms pauses space out the write and the read.
        hidbuf.SetCmd(9)
        hidbuf.SetAddr(1)
        Threading.Thread.Sleep(20)
        If Not WriteHID(hidbuf.buffer) Then Return "Error writing API"
        Threading.Thread.Sleep(20)
        hidbuf.buffer(1) = 0
        If Not ReadHID(hidbuf.buffer) Then Return "Error reading API"
        firmVer = hidbuf.GetText(0)

        Return firmVer
    End Function

    '*****************************************************************************
    ' Serial
    '*****************************************************************************
    Public Function Serial() As String
        Dim hidbuf As ReportBuf
        Dim R0, R1 As ULong

        If Not myDeviceDetected Then FindTheHid(0)
        If Not myDeviceDetected Then Return "Device not connected"

        hidbuf = New ReportBuf

        hidbuf.SetCmd(11)
        hidbuf.SetAddr(0)
        Threading.Thread.Sleep(20)
        If Not WriteHID(hidbuf.buffer) Then Return "Error sending Boot request"
        Threading.Thread.Sleep(20)
        If Not ReadHID(hidbuf.buffer) Then Return "Error reading Boot"
        ' BootVer packs the two reply bytes as first times 10 plus second, and strBoot shows them
        ' with a dot, so bytes 1 and 2 give 12 and "1.2".
        BootVer = CInt(hidbuf.buffer(6) * 10 + hidbuf.buffer(7))
        strBoot = hidbuf.buffer(6).ToString & "." & hidbuf.buffer(7).ToString

        ' The hardware version is asked for only from boot version 11 up; below that, HWVersion
        ' keeps its current value.
        If BootVer >= 11 Then
            ' read HW version
            hidbuf.SetCmd(12)
            hidbuf.SetAddr(0)
            Threading.Thread.Sleep(20)
            If Not WriteHID(hidbuf.buffer) Then Return "Error sending HW request"
            Threading.Thread.Sleep(20)
            If Not ReadHID(hidbuf.buffer) Then Return "Error reading HW"
            HWVersion = hidbuf.buffer(6).ToString
        End If

        ' For the AP device, API item 2 adds a letter to HWVersion: 1 gives " L", 2 gives " A", 3
        ' gives " M", and any other value adds nothing.
        If myName = "AP" Then
            ReadAPI1_Long(2) ' get model
            If api1_l0 = 1 Then HWVersion &= " L"
            If api1_l0 = 2 Then HWVersion &= " A"
            If api1_l0 = 3 Then HWVersion &= " M"
        End If

        ' now S/N
        hidbuf.SetCmd(2)
        hidbuf.SetAddr(&H8007800)
        Threading.Thread.Sleep(20)
        If Not WriteHID(hidbuf.buffer) Then Return "Error sending S/N request"
        Threading.Thread.Sleep(20)
        If Not ReadHID(hidbuf.buffer) Then Return "Error reading S/N"
        ' R1 keeps the serial number while the loop below reuses the buffer for the three ID
        ' words.
        R1 = hidbuf.GetNULong(0)

        Dim i As Integer
        Dim UID_hex As String
        UID_hex = ""
        For i = 0 To 2
            hidbuf.SetCmd(2)
            hidbuf.SetAddr(536868840 + i * 4)
            Threading.Thread.Sleep(20)
            If Not WriteHID(hidbuf.buffer) Then Return "Error sending UID request"
            Threading.Thread.Sleep(20)
            If Not ReadHID(hidbuf.buffer) Then Return "Error reading UID"
            R0 = hidbuf.GetNULong(0)
            If UID_hex <> "" Then UID_hex &= "-"
            UID_hex &= Hex(R0)
        Next

        ' A serial number of all ones is reported as invalid and leaves SerialNumber and
        ' HardwareID unchanged; any other value updates both fields.
        If R1 <> &HFFFFFFFFL Then
            SerialNumber = R1.ToString
            HardwareID = UID_hex

            Return "S/N=" & R1.ToString & ", HWID=" & UID_hex
        Else
            Return "S/N=Invalid, HWID=" & UID_hex
        End If


    End Function


    '**************************************************************************************************
    '**************************************************************************************************
    '  User API
    '**************************************************************************************************
    '**************************************************************************************************


    '*************************************************
    ' Read a single long value
    ' id is the API number
    '*************************************************
    Public Function ReadAPI1_Long(ByVal id As UInt32) As Int32
        ' On a missing device the search runs without a message box, and api1_err takes the search
        ' status, such as "AP not found", which stays set when 0 is returned.
        If Not myDeviceDetected Then
            Threading.Thread.Sleep(5)
            FindTheHid(0)
            api1_err = status
        End If
        If Not myDeviceDetected Then Return 0

        ' A zero return can be a real value or a failure, so callers must check api1_err, which is
        ' empty only after a complete exchange.
        api1_err = ""
        api1buf = New ReportBuf
        api1buf.SetCmd(9)
        api1buf.SetAddr(id)
        Threading.Thread.Sleep(4)
        If Not WriteHID(api1buf.buffer) Then
            api1_err = "Error writing API"
            Return 0
        End If
        Threading.Thread.Sleep(4)
        api1buf.buffer(1) = 0
        If Not ReadHID(api1buf.buffer) Then
            api1_err = "Error reading API"
            Return 0
        End If

        ' Ten consecutive long values are unpacked from the reply into the api1_l fields, and the
        ' return value is the first of them.
        api1_l0 = api1buf.GetNLong(0)
        api1_l1 = api1buf.GetNLong(1)
        api1_l2 = api1buf.GetNLong(2)
        api1_l3 = api1buf.GetNLong(3)
        api1_l4 = api1buf.GetNLong(4)
        api1_l5 = api1buf.GetNLong(5)
        api1_l6 = api1buf.GetNLong(6)
        api1_l7 = api1buf.GetNLong(7)
        api1_l8 = api1buf.GetNLong(8)
        api1_l9 = api1buf.GetNLong(9)

        Return api1buf.GetNLong(0)
    End Function

    '*************************************************
    ' Read a text string
    ' id is the API number
    '*************************************************
    Public Function ReadAPI1_Text(ByVal id As UInt32) As String
        If Not myDeviceDetected Then
            Threading.Thread.Sleep(5)
            FindTheHid(0)
            api1_err = status
        End If
        If Not myDeviceDetected Then Return ""

        api1_err = ""
        ' Uses its own buffer, so api1buf from the last ReadAPI1_Long stays intact.
        Dim hidbuf As New ReportBuf
        hidbuf.SetCmd(9)
        hidbuf.SetAddr(id)
        Threading.Thread.Sleep(5)
        If Not WriteHID(hidbuf.buffer) Then
            api1_err = "Error writing API"
            Return ""
        End If
        Threading.Thread.Sleep(5)
        hidbuf.buffer(1) = 0
        If Not ReadHID(hidbuf.buffer) Then
            api1_err = "Error reading API"
            Return ""
        End If

        Return hidbuf.GetText(0)
    End Function

    '*************************************************
    ' Write long values
    ' id is the API number, followed by up to ten longs
    '*************************************************
    Public Function WriteAPI1_Long(ByVal id As UInt32, val0 As Int32, val1 As Int32, val2 As Int32, val3 As Int32) As Int32
        ' Pads the four values with zeros to fill the ten-value form.
        Return WriteAPI1_Long10(id, val0, val1, val2, val3, 0, 0, 0, 0, 0, 0)
    End Function

    Public Function WriteAPI1_Long8(ByVal id As UInt32, val0 As Int32, val1 As Int32, val2 As Int32, val3 As Int32, val4 As Int32, val5 As Int32, val6 As Int32, val7 As Int32) As Int32
        Return WriteAPI1_Long10(id, val0, val1, val2, val3, val4, val5, val6, val7, 0, 0)
    End Function

    Public Function WriteAPI1_Long10(ByVal id As UInt32, val0 As Int32, val1 As Int32, val2 As Int32, val3 As Int32, val4 As Int32, val5 As Int32, val6 As Int32, val7 As Int32, val8 As Int32, val9 As Int32) As Int32
        If Not myDeviceDetected Then
            ' A failed search here shows a message box, unlike in the read methods.
            FindTheHid(1)
            api1_err = status
        End If
        If Not myDeviceDetected Then Return 0

        api1_err = ""

        Dim hidbuf As New ReportBuf
        ' Command 77 carries the API number as its address, followed by exactly ten longs with
        ' unused ones set to zero. Nothing is read back, so a return of 1 means only that the
        ' report was sent.
        hidbuf.SetCmd(77)
        hidbuf.SetAddr(id)
        hidbuf.Addlong(val0)
        hidbuf.Addlong(val1)
        hidbuf.Addlong(val2)
        hidbuf.Addlong(val3)
        hidbuf.Addlong(val4)
        hidbuf.Addlong(val5)
        hidbuf.Addlong(val6)
        hidbuf.Addlong(val7)
        hidbuf.Addlong(val8)
        hidbuf.Addlong(val9)

        Threading.Thread.Sleep(10)
        If Not WriteHID(hidbuf.buffer) Then
            api1_err = "error writing"
            Return 0
        End If
        Threading.Thread.Sleep(10)
        Return 1
    End Function

    '*************************************************
    ' Write a text string (up to 26 chars) to API61
    ' sends ushort offset, byte id, byte len, then the string
    '*************************************************
    Public Function WriteAPI1_String(offset As Int32, id As Byte, tx As String) As Int32
        If Not myDeviceDetected Then
            FindTheHid(1)
            api1_err = status
        End If
        If Not myDeviceDetected Then Return 0

        api1_err = ""
        Dim s, n As Int32   ' s is our send, n will be even
        Dim hidbuf As New ReportBuf
        hidbuf.SetCmd(77)
        hidbuf.SetAddr(61)

        s = Len(tx)                     ' the length of the string
        If s > 26 Then s = 26           ' limit it
        ' s is capped at 26 characters, and n is s + 2 rounded down to an even number, which
        ' covers the text plus its terminating zero: "ABC" gives s 3 and n 4, and "AB" gives s 2
        ' and n 4.
        n = (s + 2) And &HFE            ' n is the next even number up

        hidbuf.AddUShort(offset)        ' offset
        hidbuf.AddByte(id)              ' string type (e.g. 2=Pilot, 0=P0 etc)
        hidbuf.AddByte(n)               ' length (always even)

        For Each ch In Left(tx, s)
            hidbuf.AddByte(Asc(ch))
        Next

        hidbuf.AddByte(0) ' the NULL
        hidbuf.AddByte(0) ' pad

        Threading.Thread.Sleep(20)
        If Not WriteHID(hidbuf.buffer) Then
            api1_err = "error writing"
            Return 0
        End If
        Threading.Thread.Sleep(20)
        ' The return value is the offset for the next string, so offset 0 with "ABC" returns 0 + 4
        ' + 2 = 6.
        Return offset + n + 2  ' 2 for the offset int16
    End Function

    '*************************************************
    ' Read and return a byte from a buffer
    ' id is the API number
    '*************************************************
    Public Function ReadAPI1_buf(ByVal apiCmd As UInt32, rpt As ReportBuf) As Int32
        ' Unlike the other API calls, this one does not search for the device. It sends command 9
        ' through the caller's ReportBuf, returns reply byte 0 (also 0 on failure) and leaves the
        ' full reply in rpt.
        If Not myDeviceDetected Then Return 0
        rpt.SetCmd(&H9S)
        rpt.SetAddr(apiCmd)
        If Not WriteHID(rpt.buffer) Then Return 0
        Threading.Thread.Sleep(1)
        If Not ReadHID(rpt.buffer) Then Return 0
        Return rpt.GetByte(0)
    End Function

    '*************************************************
    ' Write up to 50 bytes
    '*************************************************
    Public Function WriteAPI1_buf(ByVal apiCmd As UInt32, rpt As ReportBuf) As Int32
        If Not myDeviceDetected Then
            FindTheHid(1)
            If Not myDeviceDetected Then Return 0
        End If

        ' &H4D is command 77, the same write command that WriteAPI1_Long10 uses.
        rpt.SetCmd(&H4D) 'set CMD all time because FLASH could change it
        rpt.SetAddr(apiCmd)

        If Not WriteHID(rpt.buffer) Then Return 0
        Return 1
    End Function
End Class
