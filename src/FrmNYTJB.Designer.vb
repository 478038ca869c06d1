<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNYTJB
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents btnPrint1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pgbJD As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents grbTJ As System.Windows.Forms.GroupBox
    Friend WithEvents txtBHGS As System.Windows.Forms.TextBox
    Friend WithEvents chkBHGS As System.Windows.Forms.CheckBox
    Friend WithEvents txtJGLB As System.Windows.Forms.TextBox
    Friend WithEvents chkJGLB As System.Windows.Forms.CheckBox
    Friend WithEvents txtJGMX As System.Windows.Forms.TextBox
    Friend WithEvents chkJGMX As System.Windows.Forms.CheckBox
    Friend WithEvents txtXMMC As System.Windows.Forms.TextBox
    Friend WithEvents chkXMMC As System.Windows.Forms.CheckBox
    Friend WithEvents txtBBHD As System.Windows.Forms.TextBox
    Friend WithEvents chkBBHD As System.Windows.Forms.CheckBox
    Friend WithEvents txtBWHD As System.Windows.Forms.TextBox
    Friend WithEvents chkBWHD As System.Windows.Forms.CheckBox
    Friend WithEvents txtBWLB As System.Windows.Forms.TextBox
    Friend WithEvents chkBWLB As System.Windows.Forms.CheckBox
    Friend WithEvents txtYQZL As System.Windows.Forms.TextBox
    Friend WithEvents chkYQZL As System.Windows.Forms.CheckBox
    Friend WithEvents txtBCHD As System.Windows.Forms.TextBox
    Friend WithEvents chkBCHD As System.Windows.Forms.CheckBox
    Friend WithEvents txtBCZL As System.Windows.Forms.TextBox
    Friend WithEvents chkBCZL As System.Windows.Forms.CheckBox
End Class
