Imports System.IO
Imports System.Threading
Imports Windows_Convert
Imports Xunit

''' <summary>
''' Checks the main form's trial header and layout and which ordering address gets opened, using the
''' shared default form instance. Ordering tests call BrowserLog before clicking, then read the
''' opened address back through Opened. IS_TRIAL_VERSION is global, so the licensed test restores it
''' to True.
''' </summary>
Public Class MainTests

    ' Puts the stand-in browser of stubs/ first on PATH.
    Shared Sub New()
        ' The ':' separator suits a Unix-style PATH, and the relative path resolves from the test
        ' run's working directory.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath("../../../../stubs") & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ' Points the stand-in browser at a new file and returns its path.
    Private Shared Function BrowserLog() As String
        ' GetTempFileName creates an empty file, so Opened keeps waiting until something is
        ' written.
        Dim log As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", log)
        Return log
    End Function

    Private Shared Function Opened(ByVal log As String) As String
        ' The browser runs separately, so this polls up to 50 times at 100 ms, about five seconds;
        ' an unwritten log yields "" and fails the assertion.
        For i As Integer = 1 To 50
            If File.ReadAllText(log) <> "" Then Exit For
            Thread.Sleep(100)
        Next
        Return File.ReadAllText(log).Trim()
    End Function

    <Fact>
    Public Sub MainWindowShowsTrialHeaderAndFooter()
        Dim form = Windows_Convert.My.Forms.Main
        form.Show()
        Assert.Equal("Batch Convert to Uppercase for Windows [Demo]", form.Text)
        Assert.True(form.ORDERBUTTON.Visible)
        Assert.Equal(APP_NAME, form.lblTITLE.Text)
        Assert.Equal(APP_SHORT_DESC, form.lblShortDesc.Text)
        ' A client height of 400 puts the panel bottom at 390.
        Assert.Equal(form.ClientRectangle.Height - 10, form.Panel1.Bottom)
    End Sub

    <Fact>
    Public Sub OrderNowOpensOrderPage()
        Dim log As String = BrowserLog()
        Windows_Convert.My.Forms.Main.Show()
        Windows_Convert.My.Forms.Main.ORDERBUTTON.PerformClick()
        Assert.Equal("http://www.examplevendor.example/order/windows-batch-convert-to-uppercase", Opened(log))
    End Sub

    <Fact>
    Public Sub LicensedVersionHidesOrderButtonAndOpensProductPage()
        Dim log As String = BrowserLog()
        Dim form = Windows_Convert.My.Forms.Main
        form.Show()
        IS_TRIAL_VERSION = False
        Try
            ' Load already ran in trial mode, so setup is repeated after switching the flag.
            INIT_OBRILIN()
            Assert.False(form.ORDERBUTTON.Visible)
            Assert.Equal(APP_NAME, form.Text)
            OPEN_ORDERING_URL()
            Assert.Equal("http://www.examplevendor.example/products/windows-batch-convert-to-uppercase", Opened(log))
        Finally
            IS_TRIAL_VERSION = True
            form.Close()
        End Try
    End Sub
End Class
