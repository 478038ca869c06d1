''' <summary>
''' Form that closes itself when its OK button is clicked; the class cannot be inherited from.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
