<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCPTK
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbCKD As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCar As System.Windows.Forms.RadioButton
    Friend WithEvents txtCKD As System.Windows.Forms.TextBox
    Friend WithEvents btnCKD As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnTK As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPZH As System.Windows.Forms.TextBox
    Friend WithEvents lblPZH As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtXSY As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgvXS As System.Windows.Forms.DataGridView
    Friend WithEvents btnPrint As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel With {.Dock = DockStyle.Top, .Height = 40}
        Me.btnClose = New System.Windows.Forms.Button With {.Text = "关闭", .Location = New System.Drawing.Point(10, 8)}
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.dgvInfo)
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Text = "产品退库"
    End Sub
End Class
