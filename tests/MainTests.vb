Imports Windows_Convert
Imports Xunit

Public Class MainTests

    <Fact>
    Public Sub MainWindowShowsTrialHeaderAndFooter()
        Dim form = Windows_Convert.My.Forms.Main
        form.Show()
        Assert.Equal("Batch Convert to Uppercase for Windows [Demo]", form.Text)
        Assert.True(form.ORDERBUTTON.Visible)
        Assert.Equal(APP_NAME, form.lblTITLE.Text)
        Assert.Equal(APP_SHORT_DESC, form.lblShortDesc.Text)
        Assert.Equal(form.ClientRectangle.Height - 10, form.Panel1.Bottom)
    End Sub
End Class
