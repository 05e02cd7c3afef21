<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccCalibrationDlg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TxDescr = New System.Windows.Forms.RichTextBox()
        Me.Picture = New System.Windows.Forms.PictureBox()
        Me.BtnPrev = New System.Windows.Forms.Button()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnNext, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnPrev, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnOK, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(148, 153)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(275, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnOK.Enabled = False
        Me.BtnOK.Location = New System.Drawing.Point(139, 3)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(62, 23)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(207, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(65, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'TxDescr
        '
        Me.TxDescr.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TxDescr.BackColor = System.Drawing.SystemColors.Control
        Me.TxDescr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxDescr.Location = New System.Drawing.Point(12, 28)
        Me.TxDescr.Name = "TxDescr"
        Me.TxDescr.ReadOnly = True
        Me.TxDescr.Size = New System.Drawing.Size(408, 96)
        Me.TxDescr.TabIndex = 3
        Me.TxDescr.Text = "Step 1"
        '
        'Picture
        '
        Me.Picture.ErrorImage = My.Resources.Resources.OSD
        Me.Picture.Image = My.Resources.Resources.scroller_bar
        Me.Picture.Location = New System.Drawing.Point(12, 151)
        Me.Picture.Name = "Picture"
        Me.Picture.Size = New System.Drawing.Size(100, 50)
        Me.Picture.TabIndex = 2
        Me.Picture.TabStop = False
        '
        'BtnPrev
        '
        Me.BtnPrev.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnPrev.Enabled = False
        Me.BtnPrev.Location = New System.Drawing.Point(3, 3)
        Me.BtnPrev.Name = "BtnPrev"
        Me.BtnPrev.Size = New System.Drawing.Size(62, 23)
        Me.BtnPrev.TabIndex = 3
        Me.BtnPrev.Text = "<< Prev"
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnNext.Location = New System.Drawing.Point(71, 3)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(62, 23)
        Me.BtnNext.TabIndex = 4
        Me.BtnNext.Text = "Next >>"
        '
        'AccCalibrationDlg
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(435, 194)
        Me.Controls.Add(Me.TxDescr)
        Me.Controls.Add(Me.Picture)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AccCalibrationDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Accelerometer calibration"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Picture As PictureBox
    Friend WithEvents TxDescr As RichTextBox
    Friend WithEvents BtnNext As Button
    Friend WithEvents BtnPrev As Button
End Class
