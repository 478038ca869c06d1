<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmXMCX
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents btnPrint As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Dock = DockStyle.Top, .Height = 50}
        Me.lblTime = New System.Windows.Forms.Label With {.Text = "日期", .Location = New Point(10, 22), .AutoSize = True}
        Me.dtpBegin = New System.Windows.Forms.DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(44, 18), .Size = New Size(110, 21)}
        Me.Label2 = New System.Windows.Forms.Label With {.Text = "至", .Location = New Point(160, 22), .AutoSize = True}
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(182, 18), .Size = New Size(110, 21)}
        Me.btnFind = New System.Windows.Forms.Button With {.Text = "查询", .Location = New Point(300, 17), .Size = New Size(55, 23)}
        Me.btnPrint = New System.Windows.Forms.Button With {.Text = "打印", .Location = New Point(360, 17), .Size = New Size(55, 23)}
        Me.btnCopy = New System.Windows.Forms.Button With {.Text = "复制", .Location = New Point(420, 17), .Size = New Size(55, 23)}
        Me.btnDel = New System.Windows.Forms.Button With {.Text = "删除", .Location = New Point(480, 17), .Size = New Size(55, 23)}
        Me.btnQuit = New System.Windows.Forms.Button With {.Text = "退出", .Location = New Point(540, 17), .Size = New Size(55, 23)}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblTime, Me.dtpBegin, Me.Label2, Me.dtpEnd, Me.btnFind, Me.btnPrint, Me.btnCopy, Me.btnDel, Me.btnQuit})
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.GroupBox1})
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Text = "项目查询"
    End Sub
End Class
