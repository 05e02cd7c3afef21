''' <summary>
''' Loads autopilot settings from a HID device into the form's controls and writes them back when
''' Save is pressed. Init stores the connector and reads reports 100 to 103, mapping bytes and
''' 16-bit values onto combo boxes, check boxes, radio buttons and numeric fields. BtnSave_Click
''' packs the same controls back into the same report fields. SetCB and GetCB must use matching
''' offsets so that values round-trip. Init has to run before saving, because it assigns the
''' connector.
''' </summary>
Public Class DedalusSetCtrl
    Public dedalus As HID_connector

    Public kor_pitch As Integer

    Public kor_roll As Integer

    Private Const APM_NONE As Integer = 0
    Private Const APM_FLAP As Integer = 1
    Private Const APM_DELTA As Integer = 2
    Private Const APM_V_NORM As Integer = 4
    Private Const APM_V_REV As Integer = 8

    ''' <summary>
    ''' Turns a device value into a list index by subtracting offs and clamping to the list, so with
    ''' offs 1 a stored 3 selects index 2 and a stored 0 selects index 0.
    ''' </summary>
    Private Sub SetCB(cb As ComboBox, idx As Integer, offs As Integer)
        idx -= offs
        If (idx < 0) Then idx = 0
        If (idx >= cb.Items.Count) Then idx = cb.Items.Count - 1
        cb.SelectedIndex = idx
    End Sub

    ''' <summary>
    ''' Clamps val into the Minimum to Maximum range, because assigning Value outside that range
    ''' throws.
    ''' </summary>
    Private Sub SetNum(num As NumericUpDown, val As Integer)
        If val < num.Minimum Then val = System.Convert.ToInt32(num.Minimum)
        If val > num.Maximum Then val = System.Convert.ToInt32(num.Maximum)
        num.Value = val
    End Sub

    Sub Init(ap As HID_connector)
        dedalus = ap
        Dim buf As ReportBuf = New ReportBuf
        dedalus.ReadAPI1_buf(100, buf)
        Dim f_tmp As Integer
        ' The aileron mode defaults to the delta code 2 and becomes the flap code 1 when bit 8 of
        ' byte 5 is set. The same number is used as the aileron-servo list index below.
        Dim apm_type As Integer = APM_DELTA
        SetCB(CBRollStab, buf.GetByte(0), 1)
        SetCB(CBPitchStab, buf.GetByte(1), 1)
        SetCB(CBRollLimit, buf.GetByte(2), 1)
        SetCB(CBThrottle, buf.GetByte(3), 1)
        SetCB(CBMixSK, buf.GetByte(4), 1)
        f_tmp = buf.GetByte(5)
        If (f_tmp And 1) <> 0 Then CKAileronReverse.Checked = True
        If (f_tmp And 2) <> 0 Then CKElevatorReverse.Checked = True
        If (f_tmp And 4) <> 0 Then CKRudderReverse.Checked = True
        If (f_tmp And 8) <> 0 Then apm_type = APM_FLAP
        f_tmp = buf.GetByte(6)
        ' The defaults are a classic tail and no aileron option. In byte 6, bit 1 picks the
        ' aileron index, bit 2 a delta layout whose alignment depends on the flap bit, and bits 4
        ' and 8 the V-tail variants.
        RBclassicTail.Checked = True
        CBAileronServos.SelectedIndex = 0
        If (f_tmp And 1) <> 0 Then SetCB(CBAileronServos, apm_type, 0)
        If (f_tmp And 2) <> 0 Then
            If (apm_type = APM_FLAP) Then
                RBDeltaAlign.Checked = True
            Else
                RBDeltaOpposite.Checked = True
            End If
        End If
        If (f_tmp And 4) <> 0 Then RBVTailAlign.Checked = True
        If (f_tmp And 8) <> 0 Then RBVTailOpposite.Checked = True
        SetCB(CBBackForce, buf.GetByte(7), 1)
        SetCB(CBSideWind, buf.GetByte(8), 0)
        SetCB(CBSlowDown, buf.GetByte(9), 0)
        kor_pitch = buf.GetByte(10)
        kor_roll = buf.GetByte(11)
        ' Altitude is a little-endian 16-bit value in steps of 20 with offset 2, so a stored 100
        ' gives 5 and selects index 3. CInt rounds halves to even, so 110 gives 6.
        f_tmp = buf.GetByte(12) + buf.GetByte(13) * 256
        SetCB(CBAltitude, CInt(f_tmp / 20), 2)
        SetCB(CBGpsSpeed, buf.GetByte(14), 1)
        SetCB(CBMixThEle, buf.GetByte(15), 1)
        dedalus.ReadAPI1_buf(101, buf)
        SetCB(CbGPSType, buf.GetByte(0), 1)
        SetCB(CbAltType, buf.GetByte(1), 0)
        dedalus.ReadAPI1_buf(102, buf)
        SetCB(CBSpeedComp, buf.GetByte(0), 1)

        dedalus.ReadAPI1_buf(103, buf)
        SetCB(CBModeSwitch, buf.GetByte(0), 0)
        SetNum(NumAcroPitchSpeed, buf.GetU16(1))
        SetNum(NumAcroRollSpeed, buf.GetU16(3))
    End Sub

    ''' <summary>
    ''' Only the classic and V-tail layouts use the aileron-servo choice, so selecting a delta
    ''' layout disables it.
    ''' </summary>
    Private Sub RBType_changed()
        If (RBclassicTail.Checked Or RBVTailAlign.Checked Or RBVTailOpposite.Checked) Then
            CBAileronServos.Enabled = True
        Else
            CBAileronServos.Enabled = False
        End If
    End Sub

    Private Sub RBclassicTail_CheckedChanged(sender As Object, e As EventArgs) Handles RBclassicTail.CheckedChanged
        RBType_changed()
    End Sub

    Private Sub RBVTail_CheckedChanged(sender As Object, e As EventArgs) Handles RBVTailAlign.CheckedChanged
        RBType_changed()
    End Sub

    Private Sub RBDeltaAlign_Changed(sender As Object, e As EventArgs) Handles RBDeltaAlign.CheckedChanged
        RBType_changed()
    End Sub

    Private Sub RBDeltaOpposite_CheckedChanged(sender As Object, e As EventArgs) Handles RBDeltaOpposite.CheckedChanged
        RBType_changed()
    End Sub

    ''' <summary>
    ''' Reverses SetCB by adding offs back. With no selection (-1) it returns offs, the same result
    ''' as index 0.
    ''' </summary>
    Private Function GetCB(cb As ComboBox, offs As Integer) As Integer
        Dim val As Integer
        val = cb.SelectedIndex
        If (val < 0) Then
            Return offs
        Else
            Return val + offs
        End If
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim buf As ReportBuf = New ReportBuf
        ' config mirrors byte 5 (reverse flags and bit 8) and f_config mirrors byte 6 (layout
        ' bits), matching what Init decodes.
        Dim config As Byte = 0
        Dim f_config As Byte = 0
        Dim len As Integer
        buf.AddByte(GetCB(CBRollStab, 1))
        buf.AddByte(GetCB(CBPitchStab, 1))
        buf.AddByte(GetCB(CBRollLimit, 1))
        buf.AddByte(GetCB(CBThrottle, 1))
        buf.AddByte(GetCB(CBMixSK, 1))
        If CKAileronReverse.Checked Then config = config Or &H1
        If CKElevatorReverse.Checked Then config = config Or &H2
        If CKRudderReverse.Checked Then config = config Or &H4
        ' Delta align sets the delta bit plus config bit 8, which Init reads as flap mode. Delta
        ' opposite leaves bit 8 clear.
        If RBDeltaAlign.Checked Then
            config = config Or &H8
            f_config = f_config Or APM_DELTA
        Else
            If RBDeltaOpposite.Checked Then
                f_config = f_config Or APM_DELTA
            Else
                If RBVTailAlign.Checked Then f_config = f_config Or APM_V_NORM
                If RBVTailOpposite.Checked Then f_config = f_config Or APM_V_REV
            End If
            ' Index 1 (flap) sets bit 8, while index 2 leaves it clear, so Init restores the same
            ' index through apm_type.
            If CBAileronServos.SelectedIndex > 0 Then
                f_config = f_config Or 1
                If (CBAileronServos.SelectedIndex = 1) Then config = config Or &H8
            End If
        End If
        buf.AddByte(config)
        buf.AddByte(f_config)
        buf.AddByte(GetCB(CBBackForce, 1))
        buf.AddByte(GetCB(CBSideWind, 0))
        buf.AddByte(GetCB(CBSlowDown, 0))
        buf.AddByte(kor_pitch)
        buf.AddByte(kor_roll)
        ' Reverses the altitude mapping, so index 3 gives (3 + 2) * 20 = 100.
        buf.AddByte(GetCB(CBAltitude, 2) * 20)
        buf.AddByte(0)
        buf.AddByte(GetCB(CBGpsSpeed, 1))
        buf.AddByte(GetCB(CBMixThEle, 1))
        len = dedalus.WriteAPI1_buf(100, buf)
        buf.Clear()
        buf.AddByte(GetCB(CbGPSType, 1))
        buf.AddByte(GetCB(CbAltType, 0))
        dedalus.WriteAPI1_buf(101, buf)
        buf.Clear()

        ' Report 103 is written in the order Init reads it: the mode byte, then the pitch and roll
        ' speeds as 16-bit values.
        buf.AddByte(GetCB(CBModeSwitch, 0))
        buf.AddUShort(System.Convert.ToUInt16(NumAcroPitchSpeed.Value))
        buf.AddUShort(System.Convert.ToUInt16(NumAcroRollSpeed.Value))
        dedalus.WriteAPI1_buf(103, buf)
        buf.Clear()

        buf.AddByte(GetCB(CBSpeedComp, 1))
        buf.AddByte(GetCB(CBSpeedComp, 1))
        dedalus.WriteAPI1_buf(102, buf)
    End Sub


End Class
