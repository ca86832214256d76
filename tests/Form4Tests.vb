''' <summary>
''' Tests Form4's startup: an Idle handler, run while Main is in progress, captures the open form
''' once, records whether it shows its title, and closes it; the asserts then confirm closing
''' disposed it.
''' </summary>
Public Class Form4Tests

    <Fact>
    Public Sub StartOpensForm4AndClosingDisposesItAndEndsTheProgram()
        Dim form As Form = Nothing
        Dim shown As Boolean = False
        AddHandler Application.Idle, Sub()
                                         ' Idle fires repeatedly, so this guard makes the capture
                                         ' and Close happen only on the first call.
                                         If form IsNot Nothing Then Return
                                         form = Application.OpenForms("Form4")
                                         shown = form.Visible AndAlso form.Text = "Form4"
                                         form.Close()
                                     End Sub
        WindowsApplication11.Form4.Main()
        Assert.True(shown)
        Assert.True(form.IsDisposed)
    End Sub
End Class
