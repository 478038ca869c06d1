Imports System.Reflection

''' <summary>Mono's MsgBox blocks a test: a timer answers each message box that act shows.</summary>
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
End Module
