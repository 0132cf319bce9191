<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdd))
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtLotNumber = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtReagent = New System.Windows.Forms.TextBox
        Me.lblSearchReagent = New System.Windows.Forms.Label
        Me.btnAddReagent = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtNumberofVials = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtYearExp = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtDayExp = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMonthExp = New System.Windows.Forms.TextBox
        Me.txtYearRec = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDayRec = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMonthRec = New System.Windows.Forms.TextBox
        Me.txtYearVal = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDayVal = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMonthVal = New System.Windows.Forms.TextBox
        Me.txtYearOpen = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDayOpen = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtMonthOpen = New System.Windows.Forms.TextBox
        Me.txtValidationMethod = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtOther = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        CType(Me.errorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(79, 313)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 186
        Me.Label10.Text = "Received Date"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(79, 270)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 13)
        Me.Label11.TabIndex = 185
        Me.Label11.Text = "Validation Date"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(79, 353)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 184
        Me.Label8.Text = "Date Opened"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(79, 230)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 183
        Me.Label9.Text = "Expiration Date"
        '
        'txtLotNumber
        '
        Me.txtLotNumber.Location = New System.Drawing.Point(207, 67)
        Me.txtLotNumber.Name = "txtLotNumber"
        Me.txtLotNumber.Size = New System.Drawing.Size(127, 20)
        Me.txtLotNumber.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(79, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 182
        Me.Label7.Text = "Lot Number"
        '
        'txtReagent
        '
        Me.txtReagent.Location = New System.Drawing.Point(207, 27)
        Me.txtReagent.Name = "txtReagent"
        Me.txtReagent.Size = New System.Drawing.Size(127, 20)
        Me.txtReagent.TabIndex = 0
        '
        'lblSearchReagent
        '
        Me.lblSearchReagent.AutoSize = True
        Me.lblSearchReagent.Location = New System.Drawing.Point(79, 30)
        Me.lblSearchReagent.Name = "lblSearchReagent"
        Me.lblSearchReagent.Size = New System.Drawing.Size(79, 13)
        Me.lblSearchReagent.TabIndex = 181
        Me.lblSearchReagent.Text = "Reagent Name"
        '
        'btnAddReagent
        '
        Me.btnAddReagent.Location = New System.Drawing.Point(82, 398)
        Me.btnAddReagent.Name = "btnAddReagent"
        Me.btnAddReagent.Size = New System.Drawing.Size(97, 23)
        Me.btnAddReagent.TabIndex = 17
        Me.btnAddReagent.Text = "Add Reagent"
        Me.btnAddReagent.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(237, 398)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 23)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel "
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtNumberofVials
        '
        Me.txtNumberofVials.Location = New System.Drawing.Point(207, 107)
        Me.txtNumberofVials.Name = "txtNumberofVials"
        Me.txtNumberofVials.Size = New System.Drawing.Size(127, 20)
        Me.txtNumberofVials.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(79, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 194
        Me.Label1.Text = "Number of Vials"
        '
        'errorProvider1
        '
        Me.errorProvider1.ContainerControl = Me
        '
        'txtYearExp
        '
        Me.txtYearExp.Location = New System.Drawing.Point(303, 227)
        Me.txtYearExp.MaxLength = 4
        Me.txtYearExp.Name = "txtYearExp"
        Me.txtYearExp.Size = New System.Drawing.Size(31, 20)
        Me.txtYearExp.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(284, 230)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 199
        Me.Label12.Text = "/"
        '
        'txtDayExp
        '
        Me.txtDayExp.Location = New System.Drawing.Point(255, 227)
        Me.txtDayExp.MaxLength = 2
        Me.txtDayExp.Name = "txtDayExp"
        Me.txtDayExp.Size = New System.Drawing.Size(24, 20)
        Me.txtDayExp.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(236, 230)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 198
        Me.Label2.Text = "/"
        '
        'txtMonthExp
        '
        Me.txtMonthExp.Location = New System.Drawing.Point(207, 227)
        Me.txtMonthExp.MaxLength = 2
        Me.txtMonthExp.Name = "txtMonthExp"
        Me.txtMonthExp.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthExp.TabIndex = 5
        '
        'txtYearRec
        '
        Me.txtYearRec.Location = New System.Drawing.Point(303, 310)
        Me.txtYearRec.MaxLength = 4
        Me.txtYearRec.Name = "txtYearRec"
        Me.txtYearRec.Size = New System.Drawing.Size(31, 20)
        Me.txtYearRec.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(284, 313)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 204
        Me.Label3.Text = "/"
        '
        'txtDayRec
        '
        Me.txtDayRec.Location = New System.Drawing.Point(255, 310)
        Me.txtDayRec.MaxLength = 2
        Me.txtDayRec.Name = "txtDayRec"
        Me.txtDayRec.Size = New System.Drawing.Size(24, 20)
        Me.txtDayRec.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(236, 313)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 203
        Me.Label4.Text = "/"
        '
        'txtMonthRec
        '
        Me.txtMonthRec.Location = New System.Drawing.Point(207, 310)
        Me.txtMonthRec.MaxLength = 2
        Me.txtMonthRec.Name = "txtMonthRec"
        Me.txtMonthRec.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthRec.TabIndex = 11
        '
        'txtYearVal
        '
        Me.txtYearVal.Location = New System.Drawing.Point(303, 267)
        Me.txtYearVal.MaxLength = 4
        Me.txtYearVal.Name = "txtYearVal"
        Me.txtYearVal.Size = New System.Drawing.Size(31, 20)
        Me.txtYearVal.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(284, 270)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 209
        Me.Label5.Text = "/"
        '
        'txtDayVal
        '
        Me.txtDayVal.Location = New System.Drawing.Point(255, 267)
        Me.txtDayVal.MaxLength = 2
        Me.txtDayVal.Name = "txtDayVal"
        Me.txtDayVal.Size = New System.Drawing.Size(24, 20)
        Me.txtDayVal.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(236, 270)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 208
        Me.Label6.Text = "/"
        '
        'txtMonthVal
        '
        Me.txtMonthVal.Location = New System.Drawing.Point(207, 267)
        Me.txtMonthVal.MaxLength = 2
        Me.txtMonthVal.Name = "txtMonthVal"
        Me.txtMonthVal.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthVal.TabIndex = 8
        '
        'txtYearOpen
        '
        Me.txtYearOpen.Location = New System.Drawing.Point(303, 350)
        Me.txtYearOpen.MaxLength = 4
        Me.txtYearOpen.Name = "txtYearOpen"
        Me.txtYearOpen.Size = New System.Drawing.Size(31, 20)
        Me.txtYearOpen.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(284, 353)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 214
        Me.Label13.Text = "/"
        '
        'txtDayOpen
        '
        Me.txtDayOpen.Location = New System.Drawing.Point(255, 350)
        Me.txtDayOpen.MaxLength = 2
        Me.txtDayOpen.Name = "txtDayOpen"
        Me.txtDayOpen.Size = New System.Drawing.Size(24, 20)
        Me.txtDayOpen.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(236, 353)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 213
        Me.Label14.Text = "/"
        '
        'txtMonthOpen
        '
        Me.txtMonthOpen.Location = New System.Drawing.Point(207, 350)
        Me.txtMonthOpen.MaxLength = 2
        Me.txtMonthOpen.Name = "txtMonthOpen"
        Me.txtMonthOpen.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthOpen.TabIndex = 14
        '
        'txtValidationMethod
        '
        Me.txtValidationMethod.Location = New System.Drawing.Point(207, 147)
        Me.txtValidationMethod.Name = "txtValidationMethod"
        Me.txtValidationMethod.Size = New System.Drawing.Size(127, 20)
        Me.txtValidationMethod.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(79, 150)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 13)
        Me.Label15.TabIndex = 216
        Me.Label15.Text = "Validation Method"
        '
        'txtOther
        '
        Me.txtOther.Location = New System.Drawing.Point(207, 187)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(127, 20)
        Me.txtOther.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(79, 190)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 218
        Me.Label16.Text = "Other"
        '
        'frmAdd
        '
        Me.AcceptButton = Me.btnAddReagent
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(413, 449)
        Me.Controls.Add(Me.txtOther)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtValidationMethod)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtYearOpen)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtDayOpen)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtMonthOpen)
        Me.Controls.Add(Me.txtYearVal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtDayVal)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtMonthVal)
        Me.Controls.Add(Me.txtYearRec)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDayRec)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtMonthRec)
        Me.Controls.Add(Me.txtYearExp)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtDayExp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtMonthExp)
        Me.Controls.Add(Me.txtNumberofVials)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAddReagent)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtLotNumber)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtReagent)
        Me.Controls.Add(Me.lblSearchReagent)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAdd"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Reagent"
        CType(Me.errorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLotNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtReagent As System.Windows.Forms.TextBox
    Friend WithEvents lblSearchReagent As System.Windows.Forms.Label
    Friend WithEvents btnAddReagent As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtNumberofVials As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtYearExp As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDayExp As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMonthExp As System.Windows.Forms.TextBox
    Friend WithEvents txtYearOpen As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDayOpen As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtMonthOpen As System.Windows.Forms.TextBox
    Friend WithEvents txtYearVal As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDayVal As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMonthVal As System.Windows.Forms.TextBox
    Friend WithEvents txtYearRec As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDayRec As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMonthRec As System.Windows.Forms.TextBox
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtValidationMethod As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
