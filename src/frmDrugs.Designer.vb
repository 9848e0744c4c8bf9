<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrugs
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbUnit = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbFrequency = New System.Windows.Forms.ComboBox()
        Me.txtMg = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbFood = New System.Windows.Forms.ComboBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblDosage = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPK = New System.Windows.Forms.TextBox()
        Me.btnDeleteDrug = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnSaveDrug = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSP = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMoA = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTI = New System.Windows.Forms.TextBox()
        Me.lblDosageComment = New System.Windows.Forms.Label()
        Me.txtDose = New System.Windows.Forms.TextBox()
        Me.btnAddDIA = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.listDIA = New System.Windows.Forms.ListBox()
        Me.cmbDrugIA = New System.Windows.Forms.ComboBox()
        Me.cmbDrug = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSideEffects = New System.Windows.Forms.TextBox()
        Me.btnAddDisease = New System.Windows.Forms.Button()
        Me.listDisease = New System.Windows.Forms.ListBox()
        Me.cmbDiseases = New System.Windows.Forms.ComboBox()
        Me.btnIncompleteDrug = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Font = New System.Drawing.Font("Symbol", 8.25!)
        Me.Panel1.Location = New System.Drawing.Point(16, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(873, 481)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbUnit)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cmbFrequency)
        Me.GroupBox1.Controls.Add(Me.txtMg)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cmbFood)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Controls.Add(Me.lblDosage)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtPK)
        Me.GroupBox1.Controls.Add(Me.btnDeleteDrug)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.btnSaveDrug)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtSP)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtMoA)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtTI)
        Me.GroupBox1.Controls.Add(Me.lblDosageComment)
        Me.GroupBox1.Controls.Add(Me.txtDose)
        Me.GroupBox1.Controls.Add(Me.btnAddDIA)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.listDIA)
        Me.GroupBox1.Controls.Add(Me.cmbDrugIA)
        Me.GroupBox1.Controls.Add(Me.cmbDrug)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtSideEffects)
        Me.GroupBox1.Controls.Add(Me.btnAddDisease)
        Me.GroupBox1.Controls.Add(Me.listDisease)
        Me.GroupBox1.Controls.Add(Me.cmbDiseases)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(850, 461)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'cmbUnit
        '
        Me.cmbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Items.AddRange(New Object() {"mg", "ml", "units"})
        Me.cmbUnit.Location = New System.Drawing.Point(163, 72)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(84, 27)
        Me.cmbUnit.Sorted = True
        Me.cmbUnit.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(599, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(217, 19)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Specific Instructions to Patient *"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(429, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(161, 19)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Daily Dose Frequency *"
        '
        'cmbFrequency
        '
        Me.cmbFrequency.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFrequency.FormattingEnabled = True
        Me.cmbFrequency.Location = New System.Drawing.Point(433, 36)
        Me.cmbFrequency.Name = "cmbFrequency"
        Me.cmbFrequency.Size = New System.Drawing.Size(141, 27)
        Me.cmbFrequency.Sorted = True
        Me.cmbFrequency.TabIndex = 4
        '
        'txtMg
        '
        Me.txtMg.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMg.Location = New System.Drawing.Point(99, 72)
        Me.txtMg.Name = "txtMg"
        Me.txtMg.Size = New System.Drawing.Size(48, 27)
        Me.txtMg.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 19)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Adult Dose *"
        '
        'cmbFood
        '
        Me.cmbFood.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFood.Items.AddRange(New Object() {"After Breakfast", "After Food", "Empty Stomach"})
        Me.cmbFood.Location = New System.Drawing.Point(603, 36)
        Me.cmbFood.Name = "cmbFood"
        Me.cmbFood.Size = New System.Drawing.Size(213, 27)
        Me.cmbFood.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(713, 419)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(111, 32)
        Me.btnClose.TabIndex = 20
        Me.btnClose.Text = "&Close"
        '
        'lblDosage
        '
        Me.lblDosage.AutoSize = True
        Me.lblDosage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDosage.Location = New System.Drawing.Point(253, 16)
        Me.lblDosage.Name = "lblDosage"
        Me.lblDosage.Size = New System.Drawing.Size(115, 19)
        Me.lblDosage.TabIndex = 24
        Me.lblDosage.Text = "Pediatric Dose *"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 161)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 19)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Pharmeco Kinetics"
        '
        'txtPK
        '
        Me.txtPK.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPK.Location = New System.Drawing.Point(10, 183)
        Me.txtPK.Name = "txtPK"
        Me.txtPK.Size = New System.Drawing.Size(377, 27)
        Me.txtPK.TabIndex = 8
        '
        'btnDeleteDrug
        '
        Me.btnDeleteDrug.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteDrug.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteDrug.Location = New System.Drawing.Point(564, 419)
        Me.btnDeleteDrug.Name = "btnDeleteDrug"
        Me.btnDeleteDrug.Size = New System.Drawing.Size(111, 32)
        Me.btnDeleteDrug.TabIndex = 19
        Me.btnDeleteDrug.Text = "&Delete Drug"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(631, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 19)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Drug Interaction"
        '
        'btnSaveDrug
        '
        Me.btnSaveDrug.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveDrug.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDrug.Location = New System.Drawing.Point(416, 419)
        Me.btnSaveDrug.Name = "btnSaveDrug"
        Me.btnSaveDrug.Size = New System.Drawing.Size(111, 32)
        Me.btnSaveDrug.TabIndex = 18
        Me.btnSaveDrug.Text = "&Save"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(398, 109)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(129, 19)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Contra - Indication"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 260)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 19)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Specific Precaution"
        '
        'txtSP
        '
        Me.txtSP.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSP.Location = New System.Drawing.Point(10, 282)
        Me.txtSP.Name = "txtSP"
        Me.txtSP.Size = New System.Drawing.Size(377, 27)
        Me.txtSP.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 19)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Mechanism of Action"
        '
        'txtMoA
        '
        Me.txtMoA.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMoA.Location = New System.Drawing.Point(10, 131)
        Me.txtMoA.Name = "txtMoA"
        Me.txtMoA.Size = New System.Drawing.Size(377, 27)
        Me.txtMoA.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 19)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Therapeutic Index / Spectrum"
        '
        'txtTI
        '
        Me.txtTI.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTI.Location = New System.Drawing.Point(10, 230)
        Me.txtTI.Name = "txtTI"
        Me.txtTI.Size = New System.Drawing.Size(377, 27)
        Me.txtTI.TabIndex = 9
        '
        'lblDosageComment
        '
        Me.lblDosageComment.AutoSize = True
        Me.lblDosageComment.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDosageComment.Location = New System.Drawing.Point(310, 41)
        Me.lblDosageComment.Name = "lblDosageComment"
        Me.lblDosageComment.Size = New System.Drawing.Size(117, 19)
        Me.lblDosageComment.TabIndex = 13
        Me.lblDosageComment.Text = "mg / kg Body Wt"
        '
        'txtDose
        '
        Me.txtDose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDose.Location = New System.Drawing.Point(256, 38)
        Me.txtDose.Name = "txtDose"
        Me.txtDose.Size = New System.Drawing.Size(48, 27)
        Me.txtDose.TabIndex = 1
        '
        'btnAddDIA
        '
        Me.btnAddDIA.Location = New System.Drawing.Point(807, 133)
        Me.btnAddDIA.Name = "btnAddDIA"
        Me.btnAddDIA.Size = New System.Drawing.Size(24, 23)
        Me.btnAddDIA.TabIndex = 16
        Me.btnAddDIA.Text = "V"
        Me.btnAddDIA.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Drug Name *"
        '
        'listDIA
        '
        Me.listDIA.BackColor = System.Drawing.Color.Silver
        Me.listDIA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listDIA.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listDIA.FormattingEnabled = True
        Me.listDIA.HorizontalScrollbar = True
        Me.listDIA.ItemHeight = 19
        Me.listDIA.Location = New System.Drawing.Point(633, 178)
        Me.listDIA.Name = "listDIA"
        Me.listDIA.Size = New System.Drawing.Size(198, 173)
        Me.listDIA.Sorted = True
        Me.listDIA.TabIndex = 17
        '
        'cmbDrugIA
        '
        Me.cmbDrugIA.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDrugIA.Location = New System.Drawing.Point(635, 131)
        Me.cmbDrugIA.Name = "cmbDrugIA"
        Me.cmbDrugIA.Size = New System.Drawing.Size(166, 27)
        Me.cmbDrugIA.Sorted = True
        Me.cmbDrugIA.TabIndex = 15
        '
        'cmbDrug
        '
        Me.cmbDrug.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDrug.FormattingEnabled = True
        Me.cmbDrug.Location = New System.Drawing.Point(10, 36)
        Me.cmbDrug.Name = "cmbDrug"
        Me.cmbDrug.Size = New System.Drawing.Size(237, 27)
        Me.cmbDrug.Sorted = True
        Me.cmbDrug.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 309)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 19)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Side Effects"
        '
        'txtSideEffects
        '
        Me.txtSideEffects.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSideEffects.Location = New System.Drawing.Point(10, 329)
        Me.txtSideEffects.Name = "txtSideEffects"
        Me.txtSideEffects.Size = New System.Drawing.Size(377, 27)
        Me.txtSideEffects.TabIndex = 11
        '
        'btnAddDisease
        '
        Me.btnAddDisease.Location = New System.Drawing.Point(594, 133)
        Me.btnAddDisease.Name = "btnAddDisease"
        Me.btnAddDisease.Size = New System.Drawing.Size(20, 23)
        Me.btnAddDisease.TabIndex = 13
        Me.btnAddDisease.Text = "V"
        Me.btnAddDisease.UseVisualStyleBackColor = True
        '
        'listDisease
        '
        Me.listDisease.BackColor = System.Drawing.Color.Silver
        Me.listDisease.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listDisease.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listDisease.FormattingEnabled = True
        Me.listDisease.HorizontalScrollbar = True
        Me.listDisease.ItemHeight = 19
        Me.listDisease.Location = New System.Drawing.Point(402, 178)
        Me.listDisease.Name = "listDisease"
        Me.listDisease.Size = New System.Drawing.Size(211, 173)
        Me.listDisease.Sorted = True
        Me.listDisease.TabIndex = 14
        '
        'cmbDiseases
        '
        Me.cmbDiseases.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDiseases.Location = New System.Drawing.Point(402, 131)
        Me.cmbDiseases.Name = "cmbDiseases"
        Me.cmbDiseases.Size = New System.Drawing.Size(186, 27)
        Me.cmbDiseases.Sorted = True
        Me.cmbDiseases.TabIndex = 12
        '
        'btnIncompleteDrug
        '
        Me.btnIncompleteDrug.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIncompleteDrug.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnIncompleteDrug.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIncompleteDrug.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIncompleteDrug.Location = New System.Drawing.Point(26, -1)
        Me.btnIncompleteDrug.Name = "btnIncompleteDrug"
        Me.btnIncompleteDrug.Size = New System.Drawing.Size(248, 20)
        Me.btnIncompleteDrug.TabIndex = 21
        Me.btnIncompleteDrug.TabStop = False
        Me.btnIncompleteDrug.Text = "(10) &Fix Incomplete Drug Details"
        Me.btnIncompleteDrug.Visible = False
        '
        'frmDrugs
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(901, 511)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnIncompleteDrug)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDrugs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Drug List"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmbDrug As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddDisease As System.Windows.Forms.Button
    Friend WithEvents cmbDiseases As System.Windows.Forms.ComboBox
    Friend WithEvents listDisease As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSideEffects As System.Windows.Forms.TextBox
    Friend WithEvents btnAddDIA As System.Windows.Forms.Button
    Friend WithEvents listDIA As System.Windows.Forms.ListBox
    Friend WithEvents cmbDrugIA As System.Windows.Forms.ComboBox
    Friend WithEvents lblDosageComment As System.Windows.Forms.Label
    Friend WithEvents txtDose As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSP As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMoA As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTI As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnDeleteDrug As System.Windows.Forms.Button
    Friend WithEvents btnSaveDrug As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtPK As System.Windows.Forms.TextBox
    Friend WithEvents lblDosage As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents cmbFood As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents txtMg As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents btnIncompleteDrug As System.Windows.Forms.Button
End Class
