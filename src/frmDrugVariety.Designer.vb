<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrugVariety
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
        Me.btnDeleteVariety = New System.Windows.Forms.Button()
        Me.btnSaveVariety = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbPackaging = New System.Windows.Forms.ComboBox()
        Me.gridAddnDrugs = New System.Windows.Forms.DataGridView()
        Me.Drug = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbPrimaryDrug = New System.Windows.Forms.ComboBox()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnAddAddnDrugs = New System.Windows.Forms.Button()
        Me.cmbAddnDrugs = New System.Windows.Forms.ComboBox()
        Me.cmbVariety = New System.Windows.Forms.ComboBox()
        Me.btnIncompleteVariety = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        CType(Me.gridAddnDrugs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDeleteVariety
        '
        Me.btnDeleteVariety.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteVariety.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteVariety.Location = New System.Drawing.Point(124, 414)
        Me.btnDeleteVariety.Name = "btnDeleteVariety"
        Me.btnDeleteVariety.Size = New System.Drawing.Size(118, 32)
        Me.btnDeleteVariety.TabIndex = 9
        Me.btnDeleteVariety.Text = "&Delete Variety"
        '
        'btnSaveVariety
        '
        Me.btnSaveVariety.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveVariety.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveVariety.Location = New System.Drawing.Point(14, 414)
        Me.btnSaveVariety.Name = "btnSaveVariety"
        Me.btnSaveVariety.Size = New System.Drawing.Size(95, 32)
        Me.btnSaveVariety.TabIndex = 8
        Me.btnSaveVariety.Text = "&Save"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.cmbPackaging)
        Me.GroupBox3.Controls.Add(Me.gridAddnDrugs)
        Me.GroupBox3.Controls.Add(Me.txtQty)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.cmbPrimaryDrug)
        Me.GroupBox3.Controls.Add(Me.cmbType)
        Me.GroupBox3.Controls.Add(Me.btnClose)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.btnAddAddnDrugs)
        Me.GroupBox3.Controls.Add(Me.cmbAddnDrugs)
        Me.GroupBox3.Controls.Add(Me.btnDeleteVariety)
        Me.GroupBox3.Controls.Add(Me.btnSaveVariety)
        Me.GroupBox3.Controls.Add(Me.cmbVariety)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(21, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(401, 458)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 19)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Drug Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(149, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 19)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Drug Trade Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 19)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Packaging"
        '
        'cmbPackaging
        '
        Me.cmbPackaging.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPackaging.Items.AddRange(New Object() {"1ml", "5mg", "5ml"})
        Me.cmbPackaging.Location = New System.Drawing.Point(15, 93)
        Me.cmbPackaging.Name = "cmbPackaging"
        Me.cmbPackaging.Size = New System.Drawing.Size(73, 27)
        Me.cmbPackaging.Sorted = True
        Me.cmbPackaging.TabIndex = 2
        '
        'gridAddnDrugs
        '
        Me.gridAddnDrugs.AllowUserToAddRows = False
        Me.gridAddnDrugs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridAddnDrugs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Drug, Me.Qty})
        Me.gridAddnDrugs.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.gridAddnDrugs.Location = New System.Drawing.Point(12, 181)
        Me.gridAddnDrugs.Name = "gridAddnDrugs"
        Me.gridAddnDrugs.Size = New System.Drawing.Size(373, 165)
        Me.gridAddnDrugs.TabIndex = 6
        '
        'Drug
        '
        Me.Drug.HeaderText = "Additional Drug"
        Me.Drug.Name = "Drug"
        Me.Drug.Width = 200
        '
        'Qty
        '
        Me.Qty.HeaderText = "Qty"
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 85
        '
        'txtQty
        '
        Me.txtQty.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Location = New System.Drawing.Point(262, 144)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(48, 27)
        Me.txtQty.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(113, 365)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "(Used for Drug Calculation)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 359)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 19)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Primary Drug"
        '
        'cmbPrimaryDrug
        '
        Me.cmbPrimaryDrug.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrimaryDrug.Location = New System.Drawing.Point(14, 381)
        Me.cmbPrimaryDrug.Name = "cmbPrimaryDrug"
        Me.cmbPrimaryDrug.Size = New System.Drawing.Size(234, 27)
        Me.cmbPrimaryDrug.Sorted = True
        Me.cmbPrimaryDrug.TabIndex = 7
        '
        'cmbType
        '
        Me.cmbType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"Liquid", "Ointment", "Tablet"})
        Me.cmbType.Location = New System.Drawing.Point(12, 41)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(115, 27)
        Me.cmbType.Sorted = True
        Me.cmbType.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(263, 414)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(111, 32)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "&Close"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 123)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 19)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Drugs Present"
        '
        'btnAddAddnDrugs
        '
        Me.btnAddAddnDrugs.Location = New System.Drawing.Point(316, 145)
        Me.btnAddAddnDrugs.Name = "btnAddAddnDrugs"
        Me.btnAddAddnDrugs.Size = New System.Drawing.Size(26, 23)
        Me.btnAddAddnDrugs.TabIndex = 5
        Me.btnAddAddnDrugs.Text = "V"
        Me.btnAddAddnDrugs.UseVisualStyleBackColor = True
        '
        'cmbAddnDrugs
        '
        Me.cmbAddnDrugs.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAddnDrugs.Location = New System.Drawing.Point(13, 145)
        Me.cmbAddnDrugs.Name = "cmbAddnDrugs"
        Me.cmbAddnDrugs.Size = New System.Drawing.Size(236, 27)
        Me.cmbAddnDrugs.Sorted = True
        Me.cmbAddnDrugs.TabIndex = 3
        '
        'cmbVariety
        '
        Me.cmbVariety.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVariety.FormattingEnabled = True
        Me.cmbVariety.Location = New System.Drawing.Point(153, 41)
        Me.cmbVariety.Name = "cmbVariety"
        Me.cmbVariety.Size = New System.Drawing.Size(232, 27)
        Me.cmbVariety.Sorted = True
        Me.cmbVariety.TabIndex = 1
        '
        'btnIncompleteVariety
        '
        Me.btnIncompleteVariety.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIncompleteVariety.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnIncompleteVariety.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIncompleteVariety.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIncompleteVariety.Location = New System.Drawing.Point(174, 1)
        Me.btnIncompleteVariety.Name = "btnIncompleteVariety"
        Me.btnIncompleteVariety.Size = New System.Drawing.Size(248, 20)
        Me.btnIncompleteVariety.TabIndex = 11
        Me.btnIncompleteVariety.TabStop = False
        Me.btnIncompleteVariety.Text = "(10) &Fix Incomplete Drug Details"
        Me.btnIncompleteVariety.Visible = False
        '
        'frmDrugVariety
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(438, 482)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnIncompleteVariety)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDrugVariety"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Drug Trade List"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.gridAddnDrugs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDeleteVariety As System.Windows.Forms.Button
    Friend WithEvents btnSaveVariety As System.Windows.Forms.Button
    Friend WithEvents cmbVariety As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnAddAddnDrugs As System.Windows.Forms.Button
    Friend WithEvents cmbAddnDrugs As System.Windows.Forms.ComboBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPrimaryDrug As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents gridAddnDrugs As System.Windows.Forms.DataGridView
    Friend WithEvents Drug As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbPackaging As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnIncompleteVariety As System.Windows.Forms.Button
End Class
