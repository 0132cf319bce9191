<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearch))
        Me.grpSearchReage = New System.Windows.Forms.GroupBox
        Me.txtOther = New System.Windows.Forms.TextBox
        Me.lblother = New System.Windows.Forms.Label
        Me.txtValidationMethod = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtNumberofVials = New System.Windows.Forms.TextBox
        Me.lblNumberVials = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtYearOpen1 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtDayOpen1 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtMonthOpen1 = New System.Windows.Forms.TextBox
        Me.txtYearOpen = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtDayOpen = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtMonthOpen = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtYearRec1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtDayRec1 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtMonthRec1 = New System.Windows.Forms.TextBox
        Me.txtYearRec = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtDayRec = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtMonthRec = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtYearVal1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDayVal1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtMonthVal1 = New System.Windows.Forms.TextBox
        Me.txtYearVal = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtDayVal = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtMonthVal = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtYearExp1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDayExp1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMonthExp1 = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtLotNumber = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtReagent = New System.Windows.Forms.TextBox
        Me.lblSearchReagent = New System.Windows.Forms.Label
        Me.txtYearExp = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtDayExp = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMonthExp = New System.Windows.Forms.TextBox
        Me.dgSearchResults = New System.Windows.Forms.DataGridView
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.AddReagentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReagentListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchReagentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.grpSearchReage.SuspendLayout()
        CType(Me.dgSearchResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSearchReage
        '
        Me.grpSearchReage.Controls.Add(Me.txtOther)
        Me.grpSearchReage.Controls.Add(Me.lblother)
        Me.grpSearchReage.Controls.Add(Me.txtValidationMethod)
        Me.grpSearchReage.Controls.Add(Me.Label27)
        Me.grpSearchReage.Controls.Add(Me.btnCancel)
        Me.grpSearchReage.Controls.Add(Me.txtNumberofVials)
        Me.grpSearchReage.Controls.Add(Me.lblNumberVials)
        Me.grpSearchReage.Controls.Add(Me.Label21)
        Me.grpSearchReage.Controls.Add(Me.txtYearOpen1)
        Me.grpSearchReage.Controls.Add(Me.Label22)
        Me.grpSearchReage.Controls.Add(Me.txtDayOpen1)
        Me.grpSearchReage.Controls.Add(Me.Label23)
        Me.grpSearchReage.Controls.Add(Me.txtMonthOpen1)
        Me.grpSearchReage.Controls.Add(Me.txtYearOpen)
        Me.grpSearchReage.Controls.Add(Me.Label24)
        Me.grpSearchReage.Controls.Add(Me.txtDayOpen)
        Me.grpSearchReage.Controls.Add(Me.Label25)
        Me.grpSearchReage.Controls.Add(Me.txtMonthOpen)
        Me.grpSearchReage.Controls.Add(Me.Label16)
        Me.grpSearchReage.Controls.Add(Me.txtYearRec1)
        Me.grpSearchReage.Controls.Add(Me.Label17)
        Me.grpSearchReage.Controls.Add(Me.txtDayRec1)
        Me.grpSearchReage.Controls.Add(Me.Label18)
        Me.grpSearchReage.Controls.Add(Me.txtMonthRec1)
        Me.grpSearchReage.Controls.Add(Me.txtYearRec)
        Me.grpSearchReage.Controls.Add(Me.Label19)
        Me.grpSearchReage.Controls.Add(Me.txtDayRec)
        Me.grpSearchReage.Controls.Add(Me.Label20)
        Me.grpSearchReage.Controls.Add(Me.txtMonthRec)
        Me.grpSearchReage.Controls.Add(Me.Label5)
        Me.grpSearchReage.Controls.Add(Me.txtYearVal1)
        Me.grpSearchReage.Controls.Add(Me.Label6)
        Me.grpSearchReage.Controls.Add(Me.txtDayVal1)
        Me.grpSearchReage.Controls.Add(Me.Label13)
        Me.grpSearchReage.Controls.Add(Me.txtMonthVal1)
        Me.grpSearchReage.Controls.Add(Me.txtYearVal)
        Me.grpSearchReage.Controls.Add(Me.Label14)
        Me.grpSearchReage.Controls.Add(Me.txtDayVal)
        Me.grpSearchReage.Controls.Add(Me.Label15)
        Me.grpSearchReage.Controls.Add(Me.txtMonthVal)
        Me.grpSearchReage.Controls.Add(Me.Label4)
        Me.grpSearchReage.Controls.Add(Me.txtYearExp1)
        Me.grpSearchReage.Controls.Add(Me.Label2)
        Me.grpSearchReage.Controls.Add(Me.txtDayExp1)
        Me.grpSearchReage.Controls.Add(Me.Label3)
        Me.grpSearchReage.Controls.Add(Me.txtMonthExp1)
        Me.grpSearchReage.Controls.Add(Me.btnSearch)
        Me.grpSearchReage.Controls.Add(Me.Label10)
        Me.grpSearchReage.Controls.Add(Me.Label11)
        Me.grpSearchReage.Controls.Add(Me.Label8)
        Me.grpSearchReage.Controls.Add(Me.Label9)
        Me.grpSearchReage.Controls.Add(Me.txtLotNumber)
        Me.grpSearchReage.Controls.Add(Me.Label7)
        Me.grpSearchReage.Controls.Add(Me.txtReagent)
        Me.grpSearchReage.Controls.Add(Me.lblSearchReagent)
        Me.grpSearchReage.Controls.Add(Me.txtYearExp)
        Me.grpSearchReage.Controls.Add(Me.Label12)
        Me.grpSearchReage.Controls.Add(Me.txtDayExp)
        Me.grpSearchReage.Controls.Add(Me.Label1)
        Me.grpSearchReage.Controls.Add(Me.txtMonthExp)
        Me.grpSearchReage.Location = New System.Drawing.Point(43, 35)
        Me.grpSearchReage.Name = "grpSearchReage"
        Me.grpSearchReage.Size = New System.Drawing.Size(645, 358)
        Me.grpSearchReage.TabIndex = 119
        Me.grpSearchReage.TabStop = False
        Me.grpSearchReage.Text = "Search Reagent"
        '
        'txtOther
        '
        Me.txtOther.Location = New System.Drawing.Point(469, 90)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(127, 20)
        Me.txtOther.TabIndex = 175
        '
        'lblother
        '
        Me.lblother.AutoSize = True
        Me.lblother.Location = New System.Drawing.Point(341, 93)
        Me.lblother.Name = "lblother"
        Me.lblother.Size = New System.Drawing.Size(33, 13)
        Me.lblother.TabIndex = 177
        Me.lblother.Text = "Other"
        '
        'txtValidationMethod
        '
        Me.txtValidationMethod.Location = New System.Drawing.Point(469, 50)
        Me.txtValidationMethod.Name = "txtValidationMethod"
        Me.txtValidationMethod.Size = New System.Drawing.Size(127, 20)
        Me.txtValidationMethod.TabIndex = 174
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(341, 53)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(92, 13)
        Me.Label27.TabIndex = 176
        Me.Label27.Text = "Validation Method"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(332, 328)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 28
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtNumberofVials
        '
        Me.txtNumberofVials.Location = New System.Drawing.Point(161, 130)
        Me.txtNumberofVials.Name = "txtNumberofVials"
        Me.txtNumberofVials.Size = New System.Drawing.Size(127, 20)
        Me.txtNumberofVials.TabIndex = 2
        '
        'lblNumberVials
        '
        Me.lblNumberVials.AutoSize = True
        Me.lblNumberVials.Location = New System.Drawing.Point(33, 133)
        Me.lblNumberVials.Name = "lblNumberVials"
        Me.lblNumberVials.Size = New System.Drawing.Size(81, 13)
        Me.lblNumberVials.TabIndex = 173
        Me.lblNumberVials.Text = "Number of Vials"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(308, 293)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 13)
        Me.Label21.TabIndex = 171
        Me.Label21.Text = "To"
        '
        'txtYearOpen1
        '
        Me.txtYearOpen1.Location = New System.Drawing.Point(437, 290)
        Me.txtYearOpen1.MaxLength = 4
        Me.txtYearOpen1.Name = "txtYearOpen1"
        Me.txtYearOpen1.Size = New System.Drawing.Size(31, 20)
        Me.txtYearOpen1.TabIndex = 26
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(418, 293)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 169
        Me.Label22.Text = "/"
        '
        'txtDayOpen1
        '
        Me.txtDayOpen1.Location = New System.Drawing.Point(389, 290)
        Me.txtDayOpen1.MaxLength = 2
        Me.txtDayOpen1.Name = "txtDayOpen1"
        Me.txtDayOpen1.Size = New System.Drawing.Size(24, 20)
        Me.txtDayOpen1.TabIndex = 25
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(370, 293)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 13)
        Me.Label23.TabIndex = 167
        Me.Label23.Text = "/"
        '
        'txtMonthOpen1
        '
        Me.txtMonthOpen1.Location = New System.Drawing.Point(341, 290)
        Me.txtMonthOpen1.MaxLength = 2
        Me.txtMonthOpen1.Name = "txtMonthOpen1"
        Me.txtMonthOpen1.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthOpen1.TabIndex = 24
        '
        'txtYearOpen
        '
        Me.txtYearOpen.Location = New System.Drawing.Point(261, 290)
        Me.txtYearOpen.MaxLength = 4
        Me.txtYearOpen.Name = "txtYearOpen"
        Me.txtYearOpen.Size = New System.Drawing.Size(31, 20)
        Me.txtYearOpen.TabIndex = 23
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(242, 293)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 164
        Me.Label24.Text = "/"
        '
        'txtDayOpen
        '
        Me.txtDayOpen.Location = New System.Drawing.Point(213, 290)
        Me.txtDayOpen.MaxLength = 2
        Me.txtDayOpen.Name = "txtDayOpen"
        Me.txtDayOpen.Size = New System.Drawing.Size(24, 20)
        Me.txtDayOpen.TabIndex = 22
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(194, 293)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 162
        Me.Label25.Text = "/"
        '
        'txtMonthOpen
        '
        Me.txtMonthOpen.Location = New System.Drawing.Point(165, 290)
        Me.txtMonthOpen.MaxLength = 2
        Me.txtMonthOpen.Name = "txtMonthOpen"
        Me.txtMonthOpen.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthOpen.TabIndex = 21
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(308, 253)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 13)
        Me.Label16.TabIndex = 160
        Me.Label16.Text = "To"
        '
        'txtYearRec1
        '
        Me.txtYearRec1.Location = New System.Drawing.Point(437, 250)
        Me.txtYearRec1.MaxLength = 4
        Me.txtYearRec1.Name = "txtYearRec1"
        Me.txtYearRec1.Size = New System.Drawing.Size(31, 20)
        Me.txtYearRec1.TabIndex = 20
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(418, 253)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 158
        Me.Label17.Text = "/"
        '
        'txtDayRec1
        '
        Me.txtDayRec1.Location = New System.Drawing.Point(389, 250)
        Me.txtDayRec1.MaxLength = 2
        Me.txtDayRec1.Name = "txtDayRec1"
        Me.txtDayRec1.Size = New System.Drawing.Size(24, 20)
        Me.txtDayRec1.TabIndex = 19
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(370, 253)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 156
        Me.Label18.Text = "/"
        '
        'txtMonthRec1
        '
        Me.txtMonthRec1.Location = New System.Drawing.Point(341, 250)
        Me.txtMonthRec1.MaxLength = 2
        Me.txtMonthRec1.Name = "txtMonthRec1"
        Me.txtMonthRec1.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthRec1.TabIndex = 18
        '
        'txtYearRec
        '
        Me.txtYearRec.Location = New System.Drawing.Point(261, 250)
        Me.txtYearRec.MaxLength = 4
        Me.txtYearRec.Name = "txtYearRec"
        Me.txtYearRec.Size = New System.Drawing.Size(31, 20)
        Me.txtYearRec.TabIndex = 17
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(242, 253)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 153
        Me.Label19.Text = "/"
        '
        'txtDayRec
        '
        Me.txtDayRec.Location = New System.Drawing.Point(213, 250)
        Me.txtDayRec.MaxLength = 2
        Me.txtDayRec.Name = "txtDayRec"
        Me.txtDayRec.Size = New System.Drawing.Size(24, 20)
        Me.txtDayRec.TabIndex = 16
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(194, 253)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 151
        Me.Label20.Text = "/"
        '
        'txtMonthRec
        '
        Me.txtMonthRec.Location = New System.Drawing.Point(165, 250)
        Me.txtMonthRec.MaxLength = 2
        Me.txtMonthRec.Name = "txtMonthRec"
        Me.txtMonthRec.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthRec.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(308, 213)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "To"
        '
        'txtYearVal1
        '
        Me.txtYearVal1.Location = New System.Drawing.Point(437, 210)
        Me.txtYearVal1.MaxLength = 4
        Me.txtYearVal1.Name = "txtYearVal1"
        Me.txtYearVal1.Size = New System.Drawing.Size(31, 20)
        Me.txtYearVal1.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(418, 213)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 147
        Me.Label6.Text = "/"
        '
        'txtDayVal1
        '
        Me.txtDayVal1.Location = New System.Drawing.Point(389, 210)
        Me.txtDayVal1.MaxLength = 2
        Me.txtDayVal1.Name = "txtDayVal1"
        Me.txtDayVal1.Size = New System.Drawing.Size(24, 20)
        Me.txtDayVal1.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(370, 213)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 145
        Me.Label13.Text = "/"
        '
        'txtMonthVal1
        '
        Me.txtMonthVal1.Location = New System.Drawing.Point(341, 210)
        Me.txtMonthVal1.MaxLength = 2
        Me.txtMonthVal1.Name = "txtMonthVal1"
        Me.txtMonthVal1.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthVal1.TabIndex = 12
        '
        'txtYearVal
        '
        Me.txtYearVal.Location = New System.Drawing.Point(261, 210)
        Me.txtYearVal.MaxLength = 4
        Me.txtYearVal.Name = "txtYearVal"
        Me.txtYearVal.Size = New System.Drawing.Size(31, 20)
        Me.txtYearVal.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(242, 213)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 142
        Me.Label14.Text = "/"
        '
        'txtDayVal
        '
        Me.txtDayVal.Location = New System.Drawing.Point(213, 210)
        Me.txtDayVal.MaxLength = 2
        Me.txtDayVal.Name = "txtDayVal"
        Me.txtDayVal.Size = New System.Drawing.Size(24, 20)
        Me.txtDayVal.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(194, 213)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 140
        Me.Label15.Text = "/"
        '
        'txtMonthVal
        '
        Me.txtMonthVal.Location = New System.Drawing.Point(165, 210)
        Me.txtMonthVal.MaxLength = 2
        Me.txtMonthVal.Name = "txtMonthVal"
        Me.txtMonthVal.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthVal.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(308, 173)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 138
        Me.Label4.Text = "To"
        '
        'txtYearExp1
        '
        Me.txtYearExp1.Location = New System.Drawing.Point(437, 170)
        Me.txtYearExp1.MaxLength = 4
        Me.txtYearExp1.Name = "txtYearExp1"
        Me.txtYearExp1.Size = New System.Drawing.Size(31, 20)
        Me.txtYearExp1.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(418, 173)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "/"
        '
        'txtDayExp1
        '
        Me.txtDayExp1.Location = New System.Drawing.Point(389, 170)
        Me.txtDayExp1.MaxLength = 2
        Me.txtDayExp1.Name = "txtDayExp1"
        Me.txtDayExp1.Size = New System.Drawing.Size(24, 20)
        Me.txtDayExp1.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(370, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "/"
        '
        'txtMonthExp1
        '
        Me.txtMonthExp1.Location = New System.Drawing.Point(341, 170)
        Me.txtMonthExp1.MaxLength = 2
        Me.txtMonthExp1.Name = "txtMonthExp1"
        Me.txtMonthExp1.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthExp1.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(238, 328)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 27
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(37, 253)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 131
        Me.Label10.Text = "Received Date"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(37, 213)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 13)
        Me.Label11.TabIndex = 130
        Me.Label11.Text = "Validation Date"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(37, 293)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 129
        Me.Label8.Text = "Date Opened"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(35, 173)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 128
        Me.Label9.Text = "Expiration Date"
        '
        'txtLotNumber
        '
        Me.txtLotNumber.Location = New System.Drawing.Point(161, 90)
        Me.txtLotNumber.Name = "txtLotNumber"
        Me.txtLotNumber.Size = New System.Drawing.Size(127, 20)
        Me.txtLotNumber.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 126
        Me.Label7.Text = "Lot Number"
        '
        'txtReagent
        '
        Me.txtReagent.Location = New System.Drawing.Point(161, 50)
        Me.txtReagent.Name = "txtReagent"
        Me.txtReagent.Size = New System.Drawing.Size(127, 20)
        Me.txtReagent.TabIndex = 0
        '
        'lblSearchReagent
        '
        Me.lblSearchReagent.AutoSize = True
        Me.lblSearchReagent.Location = New System.Drawing.Point(33, 53)
        Me.lblSearchReagent.Name = "lblSearchReagent"
        Me.lblSearchReagent.Size = New System.Drawing.Size(48, 13)
        Me.lblSearchReagent.TabIndex = 124
        Me.lblSearchReagent.Text = "Reagent"
        '
        'txtYearExp
        '
        Me.txtYearExp.Location = New System.Drawing.Point(261, 170)
        Me.txtYearExp.MaxLength = 4
        Me.txtYearExp.Name = "txtYearExp"
        Me.txtYearExp.Size = New System.Drawing.Size(31, 20)
        Me.txtYearExp.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(242, 173)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 122
        Me.Label12.Text = "/"
        '
        'txtDayExp
        '
        Me.txtDayExp.Location = New System.Drawing.Point(213, 170)
        Me.txtDayExp.MaxLength = 2
        Me.txtDayExp.Name = "txtDayExp"
        Me.txtDayExp.Size = New System.Drawing.Size(24, 20)
        Me.txtDayExp.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(194, 173)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "/"
        '
        'txtMonthExp
        '
        Me.txtMonthExp.Location = New System.Drawing.Point(165, 170)
        Me.txtMonthExp.MaxLength = 2
        Me.txtMonthExp.Name = "txtMonthExp"
        Me.txtMonthExp.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthExp.TabIndex = 3
        '
        'dgSearchResults
        '
        Me.dgSearchResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSearchResults.Location = New System.Drawing.Point(43, 401)
        Me.dgSearchResults.Name = "dgSearchResults"
        Me.dgSearchResults.Size = New System.Drawing.Size(645, 275)
        Me.dgSearchResults.TabIndex = 29
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem10, Me.ToolStripMenuItem19, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(731, 24)
        Me.MenuStrip1.TabIndex = 120
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(35, 20)
        Me.ToolStripMenuItem1.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit Program"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.AddReagentToolStripMenuItem})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem10.Text = "&Edit"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(214, 6)
        '
        'AddReagentToolStripMenuItem
        '
        Me.AddReagentToolStripMenuItem.Name = "AddReagentToolStripMenuItem"
        Me.AddReagentToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AddReagentToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.AddReagentToolStripMenuItem.Text = "Add Reagent"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReagentListToolStripMenuItem, Me.SearchReagentToolStripMenuItem})
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(41, 20)
        Me.ToolStripMenuItem19.Text = "&View"
        '
        'ReagentListToolStripMenuItem
        '
        Me.ReagentListToolStripMenuItem.Name = "ReagentListToolStripMenuItem"
        Me.ReagentListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReagentListToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ReagentListToolStripMenuItem.Text = "Reagent List"
        '
        'SearchReagentToolStripMenuItem
        '
        Me.SearchReagentToolStripMenuItem.Enabled = False
        Me.SearchReagentToolStripMenuItem.Name = "SearchReagentToolStripMenuItem"
        Me.SearchReagentToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SearchReagentToolStripMenuItem.Text = "Search Reagent"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pInfoToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'pInfoToolStripMenuItem
        '
        Me.pInfoToolStripMenuItem.Name = "pInfoToolStripMenuItem"
        Me.pInfoToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.pInfoToolStripMenuItem.Text = "Program Info"
        '
        'frmSearch
        '
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(731, 685)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.dgSearchResults)
        Me.Controls.Add(Me.grpSearchReage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search Reagent"
        Me.grpSearchReage.ResumeLayout(False)
        Me.grpSearchReage.PerformLayout()
        CType(Me.dgSearchResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpSearchReage As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtYearOpen1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtDayOpen1 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtMonthOpen1 As System.Windows.Forms.TextBox
    Friend WithEvents txtYearOpen As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtDayOpen As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtMonthOpen As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtYearRec1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtDayRec1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtMonthRec1 As System.Windows.Forms.TextBox
    Friend WithEvents txtYearRec As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtDayRec As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtMonthRec As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtYearVal1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDayVal1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtMonthVal1 As System.Windows.Forms.TextBox
    Friend WithEvents txtYearVal As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtDayVal As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMonthVal As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtYearExp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDayExp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMonthExp1 As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLotNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtReagent As System.Windows.Forms.TextBox
    Friend WithEvents lblSearchReagent As System.Windows.Forms.Label
    Friend WithEvents txtYearExp As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDayExp As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMonthExp As System.Windows.Forms.TextBox
    Friend WithEvents dgSearchResults As System.Windows.Forms.DataGridView
    Friend WithEvents txtNumberofVials As System.Windows.Forms.TextBox
    Friend WithEvents lblNumberVials As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddReagentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReagentListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents lblother As System.Windows.Forms.Label
    Friend WithEvents txtValidationMethod As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents SearchReagentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
