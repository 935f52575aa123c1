<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PhoneSelect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PhoneSelect))
        Me.gbPhoneNumbers = New System.Windows.Forms.GroupBox()
        Me.lblPhoneNumer3 = New System.Windows.Forms.Label()
        Me.lblPhoneNumer2 = New System.Windows.Forms.Label()
        Me.lblPhoneNumer1 = New System.Windows.Forms.Label()
        Me.lblPhoneNumerDesc3 = New System.Windows.Forms.Label()
        Me.lblPhoneNumerDesc2 = New System.Windows.Forms.Label()
        Me.lblPhoneNumerDesc1 = New System.Windows.Forms.Label()
        Me.lblPhoneNumer0 = New System.Windows.Forms.Label()
        Me.lblPhoneNumerDesc0 = New System.Windows.Forms.Label()
        Me.lblCopy = New System.Windows.Forms.Label()
        Me.picInfo = New System.Windows.Forms.PictureBox()
        Me.gbPhoneManual = New System.Windows.Forms.GroupBox()
        Me.btnPhoneNumberManual = New System.Windows.Forms.Button()
        Me.txtPhoneNumberManual = New System.Windows.Forms.TextBox()
        Me.picVcard = New System.Windows.Forms.PictureBox()
        Me.lblVcard = New System.Windows.Forms.Label()
        Me.gbPhoneNumbers.SuspendLayout()
        CType(Me.picInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPhoneManual.SuspendLayout()
        CType(Me.picVcard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbPhoneNumbers
        '
        Me.gbPhoneNumbers.Controls.Add(Me.lblPhoneNumer3)
        Me.gbPhoneNumbers.Controls.Add(Me.lblPhoneNumer2)
        Me.gbPhoneNumbers.Controls.Add(Me.lblPhoneNumer1)
        Me.gbPhoneNumbers.Controls.Add(Me.lblPhoneNumerDesc3)
        Me.gbPhoneNumbers.Controls.Add(Me.lblPhoneNumerDesc2)
        Me.gbPhoneNumbers.Controls.Add(Me.lblPhoneNumerDesc1)
        Me.gbPhoneNumbers.Controls.Add(Me.lblPhoneNumer0)
        Me.gbPhoneNumbers.Controls.Add(Me.lblPhoneNumerDesc0)
        Me.gbPhoneNumbers.Location = New System.Drawing.Point(12, 37)
        Me.gbPhoneNumbers.Name = "gbPhoneNumbers"
        Me.gbPhoneNumbers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gbPhoneNumbers.Size = New System.Drawing.Size(278, 118)
        Me.gbPhoneNumbers.TabIndex = 1
        Me.gbPhoneNumbers.TabStop = False
        Me.gbPhoneNumbers.Text = " Zu wählende Telefonnummer "
        '
        'lblPhoneNumer3
        '
        Me.lblPhoneNumer3.AutoSize = True
        Me.lblPhoneNumer3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPhoneNumer3.ForeColor = System.Drawing.Color.Blue
        Me.lblPhoneNumer3.Location = New System.Drawing.Point(94, 92)
        Me.lblPhoneNumer3.Name = "lblPhoneNumer3"
        Me.lblPhoneNumer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhoneNumer3.Size = New System.Drawing.Size(85, 13)
        Me.lblPhoneNumer3.TabIndex = 7
        Me.lblPhoneNumer3.Text = "+49 (1234) 5678"
        Me.lblPhoneNumer3.Visible = False
        '
        'lblPhoneNumer2
        '
        Me.lblPhoneNumer2.AutoSize = True
        Me.lblPhoneNumer2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPhoneNumer2.ForeColor = System.Drawing.Color.Blue
        Me.lblPhoneNumer2.Location = New System.Drawing.Point(94, 70)
        Me.lblPhoneNumer2.Name = "lblPhoneNumer2"
        Me.lblPhoneNumer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhoneNumer2.Size = New System.Drawing.Size(85, 13)
        Me.lblPhoneNumer2.TabIndex = 6
        Me.lblPhoneNumer2.Text = "+49 (1234) 5678"
        Me.lblPhoneNumer2.Visible = False
        '
        'lblPhoneNumer1
        '
        Me.lblPhoneNumer1.AutoSize = True
        Me.lblPhoneNumer1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPhoneNumer1.ForeColor = System.Drawing.Color.Blue
        Me.lblPhoneNumer1.Location = New System.Drawing.Point(94, 47)
        Me.lblPhoneNumer1.Name = "lblPhoneNumer1"
        Me.lblPhoneNumer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhoneNumer1.Size = New System.Drawing.Size(85, 13)
        Me.lblPhoneNumer1.TabIndex = 5
        Me.lblPhoneNumer1.Text = "+49 (1234) 5678"
        Me.lblPhoneNumer1.Visible = False
        '
        'lblPhoneNumerDesc3
        '
        Me.lblPhoneNumerDesc3.AutoSize = True
        Me.lblPhoneNumerDesc3.Location = New System.Drawing.Point(8, 92)
        Me.lblPhoneNumerDesc3.Name = "lblPhoneNumerDesc3"
        Me.lblPhoneNumerDesc3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhoneNumerDesc3.Size = New System.Drawing.Size(47, 13)
        Me.lblPhoneNumerDesc3.TabIndex = 4
        Me.lblPhoneNumerDesc3.Text = "Weitere:"
        Me.lblPhoneNumerDesc3.Visible = False
        '
        'lblPhoneNumerDesc2
        '
        Me.lblPhoneNumerDesc2.AutoSize = True
        Me.lblPhoneNumerDesc2.Location = New System.Drawing.Point(8, 70)
        Me.lblPhoneNumerDesc2.Name = "lblPhoneNumerDesc2"
        Me.lblPhoneNumerDesc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhoneNumerDesc2.Size = New System.Drawing.Size(37, 13)
        Me.lblPhoneNumerDesc2.TabIndex = 3
        Me.lblPhoneNumerDesc2.Text = "Privat:"
        Me.lblPhoneNumerDesc2.Visible = False
        '
        'lblPhoneNumerDesc1
        '
        Me.lblPhoneNumerDesc1.AutoSize = True
        Me.lblPhoneNumerDesc1.Location = New System.Drawing.Point(8, 47)
        Me.lblPhoneNumerDesc1.Name = "lblPhoneNumerDesc1"
        Me.lblPhoneNumerDesc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhoneNumerDesc1.Size = New System.Drawing.Size(35, 13)
        Me.lblPhoneNumerDesc1.TabIndex = 2
        Me.lblPhoneNumerDesc1.Text = "Mobil:"
        Me.lblPhoneNumerDesc1.Visible = False
        '
        'lblPhoneNumer0
        '
        Me.lblPhoneNumer0.AutoSize = True
        Me.lblPhoneNumer0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPhoneNumer0.ForeColor = System.Drawing.Color.Blue
        Me.lblPhoneNumer0.Location = New System.Drawing.Point(94, 25)
        Me.lblPhoneNumer0.Name = "lblPhoneNumer0"
        Me.lblPhoneNumer0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhoneNumer0.Size = New System.Drawing.Size(85, 13)
        Me.lblPhoneNumer0.TabIndex = 1
        Me.lblPhoneNumer0.Text = "+49 (1234) 5678"
        Me.lblPhoneNumer0.Visible = False
        '
        'lblPhoneNumerDesc0
        '
        Me.lblPhoneNumerDesc0.AutoSize = True
        Me.lblPhoneNumerDesc0.Location = New System.Drawing.Point(8, 25)
        Me.lblPhoneNumerDesc0.Name = "lblPhoneNumerDesc0"
        Me.lblPhoneNumerDesc0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhoneNumerDesc0.Size = New System.Drawing.Size(69, 13)
        Me.lblPhoneNumerDesc0.TabIndex = 0
        Me.lblPhoneNumerDesc0.Text = "Geschäftlich:"
        Me.lblPhoneNumerDesc0.Visible = False
        '
        'lblCopy
        '
        Me.lblCopy.AutoSize = True
        Me.lblCopy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopy.ForeColor = System.Drawing.Color.Silver
        Me.lblCopy.Location = New System.Drawing.Point(9, 223)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(82, 13)
        Me.lblCopy.TabIndex = 3
        Me.lblCopy.Text = "BelriNia"
        '
        'picInfo
        '
        Me.picInfo.Cursor = System.Windows.Forms.Cursors.Help
        Me.picInfo.Location = New System.Drawing.Point(274, 223)
        Me.picInfo.Name = "picInfo"
        Me.picInfo.Size = New System.Drawing.Size(16, 16)
        Me.picInfo.TabIndex = 4
        Me.picInfo.TabStop = False
        '
        'gbPhoneManual
        '
        Me.gbPhoneManual.Controls.Add(Me.btnPhoneNumberManual)
        Me.gbPhoneManual.Controls.Add(Me.txtPhoneNumberManual)
        Me.gbPhoneManual.Location = New System.Drawing.Point(12, 161)
        Me.gbPhoneManual.Name = "gbPhoneManual"
        Me.gbPhoneManual.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gbPhoneManual.Size = New System.Drawing.Size(278, 56)
        Me.gbPhoneManual.TabIndex = 5
        Me.gbPhoneManual.TabStop = False
        Me.gbPhoneManual.Text = " Manuelle Wahl "
        '
        'btnPhoneNumberManual
        '
        Me.btnPhoneNumberManual.Location = New System.Drawing.Point(241, 19)
        Me.btnPhoneNumberManual.Name = "btnPhoneNumberManual"
        Me.btnPhoneNumberManual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnPhoneNumberManual.Size = New System.Drawing.Size(26, 26)
        Me.btnPhoneNumberManual.TabIndex = 1
        Me.btnPhoneNumberManual.UseVisualStyleBackColor = True
        '
        'txtPhoneNumberManual
        '
        Me.txtPhoneNumberManual.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneNumberManual.Location = New System.Drawing.Point(11, 19)
        Me.txtPhoneNumberManual.Name = "txtPhoneNumberManual"
        Me.txtPhoneNumberManual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPhoneNumberManual.Size = New System.Drawing.Size(224, 26)
        Me.txtPhoneNumberManual.TabIndex = 0
        '
        'picVcard
        '
        Me.picVcard.Location = New System.Drawing.Point(19, 7)
        Me.picVcard.Name = "picVcard"
        Me.picVcard.Size = New System.Drawing.Size(24, 24)
        Me.picVcard.TabIndex = 6
        Me.picVcard.TabStop = False
        '
        'lblVcard
        '
        Me.lblVcard.AutoSize = True
        Me.lblVcard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVcard.Location = New System.Drawing.Point(46, 12)
        Me.lblVcard.Name = "lblVcard"
        Me.lblVcard.Size = New System.Drawing.Size(120, 13)
        Me.lblVcard.TabIndex = 7
        Me.lblVcard.Text = "Vorname Nachname"
        '
        'PhoneSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(301, 245)
        Me.Controls.Add(Me.lblVcard)
        Me.Controls.Add(Me.picVcard)
        Me.Controls.Add(Me.gbPhoneManual)
        Me.Controls.Add(Me.picInfo)
        Me.Controls.Add(Me.lblCopy)
        Me.Controls.Add(Me.gbPhoneNumbers)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PhoneSelect"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Anruf via TK-Suite..."
        Me.gbPhoneNumbers.ResumeLayout(False)
        Me.gbPhoneNumbers.PerformLayout()
        CType(Me.picInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPhoneManual.ResumeLayout(False)
        Me.gbPhoneManual.PerformLayout()
        CType(Me.picVcard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbPhoneNumbers As System.Windows.Forms.GroupBox
    Friend WithEvents lblPhoneNumerDesc0 As System.Windows.Forms.Label
    Friend WithEvents lblCopy As System.Windows.Forms.Label
    Friend WithEvents picInfo As System.Windows.Forms.PictureBox
    Friend WithEvents lblPhoneNumer0 As System.Windows.Forms.Label
    Friend WithEvents lblPhoneNumerDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblPhoneNumerDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblPhoneNumerDesc1 As System.Windows.Forms.Label
    Friend WithEvents gbPhoneManual As System.Windows.Forms.GroupBox
    Friend WithEvents txtPhoneNumberManual As System.Windows.Forms.TextBox
    Friend WithEvents btnPhoneNumberManual As System.Windows.Forms.Button
    Friend WithEvents picVcard As System.Windows.Forms.PictureBox
    Friend WithEvents lblVcard As System.Windows.Forms.Label
    Friend WithEvents lblPhoneNumer3 As System.Windows.Forms.Label
    Friend WithEvents lblPhoneNumer2 As System.Windows.Forms.Label
    Friend WithEvents lblPhoneNumer1 As System.Windows.Forms.Label
End Class
