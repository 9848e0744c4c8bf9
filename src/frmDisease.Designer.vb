<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisease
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDisease = New System.Windows.Forms.TextBox()
        Me.btnAddDisease = New System.Windows.Forms.Button()
        Me.listDisease = New System.Windows.Forms.ListBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Disease"
        '
        'txtDisease
        '
        Me.txtDisease.Location = New System.Drawing.Point(16, 36)
        Me.txtDisease.Name = "txtDisease"
        Me.txtDisease.Size = New System.Drawing.Size(226, 27)
        Me.txtDisease.TabIndex = 1
        '
        'btnAddDisease
        '
        Me.btnAddDisease.Location = New System.Drawing.Point(248, 36)
        Me.btnAddDisease.Name = "btnAddDisease"
        Me.btnAddDisease.Size = New System.Drawing.Size(24, 27)
        Me.btnAddDisease.TabIndex = 2
        Me.btnAddDisease.Text = "V"
        '
        'listDisease
        '
        Me.listDisease.Location = New System.Drawing.Point(16, 72)
        Me.listDisease.Name = "listDisease"
        Me.listDisease.Size = New System.Drawing.Size(256, 270)
        Me.listDisease.Sorted = True
        Me.listDisease.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(161, 352)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(111, 32)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        '
        'frmDisease
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(290, 398)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDisease)
        Me.Controls.Add(Me.btnAddDisease)
        Me.Controls.Add(Me.listDisease)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDisease"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Disease List"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDisease As System.Windows.Forms.TextBox
    Friend WithEvents btnAddDisease As System.Windows.Forms.Button
    Friend WithEvents listDisease As System.Windows.Forms.ListBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
