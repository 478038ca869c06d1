' Stand-in for the report viewer (Microsoft.Reporting.WinForms), which no registry here serves. It holds only
' the members that Module1.OpenPrintView calls. As a plain stand-in for the renderer, RefreshReport shows the
' report's name and each data source's rows in a grid.
Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms
    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport

        Public Sub RefreshReport()
            Controls.Clear()
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}
            pnl.Controls.Add(New Label With {.Text = IO.Path.GetFileName(LocalReport.ReportPath), .AutoSize = True})
            For Each ds As ReportDataSource In LocalReport.DataSources
                pnl.Controls.Add(New Label With {.Text = ds.Name, .AutoSize = True})
                pnl.Controls.Add(New DataGridView With {.Name = ds.Name, .DataSource = ds.Value, .ReadOnly = True, .Width = 600, .Height = 200})
            Next
            Controls.Add(pnl)
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal dataSourceValue As Object)
            Me.Name = name
            Me.Value = dataSourceValue
        End Sub
    End Class
End Namespace
