Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What every test class shares: message-box answers, shown forms, grid columns, raised events and the print preview.</summary>
Friend Module MessageBoxes
    ''' <summary>Runs act, answering every message box with answer; returns the boxes' texts (Mono's MessageBoxForm).</summary>
    Friend Function Answered(ByVal answer As DialogResult, ByVal act As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If f.GetType.Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None Then
                                       texts.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       f.DialogResult = answer
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return texts
    End Function

    Friend Function Shown(Of T As Form)(ByVal f As T) As T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The values of column col in dgv's rows, as text ("" for a null).</summary>
    Friend Function Column(ByVal dgv As DataGridView, ByVal col As String) As String()
        Return dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(col).Value)).ToArray()
    End Function

    ''' <summary>Raises a control's event as the control itself does, through its protected On... method.</summary>
    Friend Sub Raise(ByVal ctl As Control, ByVal method As String, ByVal e As EventArgs)
        ctl.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(ctl, {e})
    End Sub

    ''' <summary>What the screen shows of ctl, read off the screen.</summary>
    Friend Function OnScreen(ByVal ctl As Control) As Drawing.Bitmap
        Dim bmp As New Drawing.Bitmap(ctl.Width, ctl.Height)
        Using g As Drawing.Graphics = Drawing.Graphics.FromImage(bmp)
            g.CopyFromScreen(ctl.PointToScreen(Drawing.Point.Empty), Drawing.Point.Empty, ctl.Size)
        End Using
        Return bmp
    End Function

    Friend Function Preview() As Form
        Return Application.OpenForms.Cast(Of Form).Last(Function(f) f.Text = "打印预览")
    End Function

    ''' <summary>The grid of data source strName in the newest preview form, or Nothing.</summary>
    Friend Function PreviewGrid(ByVal strName As String) As DataGridView
        Application.DoEvents()
        Return Preview().Controls.Find(strName, True).OfType(Of DataGridView).FirstOrDefault()
    End Function
End Module
