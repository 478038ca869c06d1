<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmJSCX
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txtRY As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvRY As System.Windows.Forms.DataGridView

    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox With {.Dock = DockStyle.Top, .Height = 50}
        Me.lblTime = New System.Windows.Forms.Label With {.Text = "日期", .Location = New Point(10, 22), .AutoSize = True}
        Me.dtpBegin = New System.Windows.Forms.DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(50, 18), .Size = New Size(130, 21)}
        Me.Label2 = New System.Windows.Forms.Label With {.Text = "至", .Location = New Point(190, 22), .AutoSize = True}
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Point(215, 18), .Size = New Size(130, 21)}
        Me.btnFind = New System.Windows.Forms.Button With {.Text = "查询", .Location = New Point(370, 17)}
        Me.btnQuit = New System.Windows.Forms.Button With {.Text = "退出", .Location = New Point(455, 17)}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblTime, Me.dtpBegin, Me.Label2, Me.dtpEnd, Me.btnFind, Me.btnQuit})
        Me.dgvInfo = New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
        For Each c As String() In {({"进库日期", "进库日期"}), ({"人员", "人员"}), ({"编码", "编码"}), ({"sl", "数量"}), ({"HGS", "合格数"})}
            Me.dgvInfo.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c(0), .DataPropertyName = c(0), .HeaderText = c(1)})
        Next
        Me.dgvRY = New System.Windows.Forms.DataGridView With {.Visible = False}
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.dgvRY, Me.GroupBox1})
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Text = "计时记录"
    End Sub
End Class
