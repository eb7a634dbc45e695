' Lays out the Main form's header and footer controls, sets its title and order button from the
' trial flag, and opens a vendor web page. INIT_OBRILIN runs Setup_Panel1 first, then shows or
' hides the order button and adds a demo suffix to the title. ORDER_NOW is a click handler that
' passes through OPEN_ORDERING_URL, which builds the order or product URL for OpenURL.
Imports System.IO
Module basOBRILIN
    Private imgBorder As System.Drawing.Bitmap

    Public APP_NAME As String = "Batch Convert to Uppercase for Windows"
    Public APP_TAG As String = "windows-batch-convert-to-uppercase"
    Public APP_SHORT_DESC As String = "Convert any number of files or file names to uppercase with one click."
    Public IS_TRIAL_VERSION As Boolean = True


    Public Sub INIT_OBRILIN()
        ' Any failure in layout or property setting is skipped, and the remaining lines still run.
        On Error Resume Next
        Setup_Panel1()


        If IS_TRIAL_VERSION Then
            Main.ORDERBUTTON.Visible = True
            Main.Text = APP_NAME & " [Demo]"
        Else
            Main.ORDERBUTTON.Visible = False
            Main.Text = APP_NAME
        End If

    End Sub

    Public Sub Setup_Panel1()
        Dim LeftOffset As Integer = 10

        Main.Panel1.Width = Main.ClientRectangle.Width - LeftOffset * 2
        Main.Panel1.Left = LeftOffset
        ' Panel1 sits 10 pixels above the bottom edge; for example, client height 400 and panel
        ' height 40 give Top 350.
        Main.Panel1.Top = Main.ClientRectangle.Height - Main.Panel1.ClientRectangle.Height - LeftOffset
        Main.lblCopyright.Text = "Copyright © Example Vendor"
        Main.lblCopyright.Left = LeftOffset
        Main.lblURL.Left = Main.Panel1.ClientRectangle.Width - Main.lblURL.ClientRectangle.Width - LeftOffset

        ' "/" yields a Double that is rounded into Top; for example, a panel height of 40 and a
        ' label height of 13 give 13.5, which rounds to 14.
        Main.lblCopyright.Top = (Main.Panel1.ClientRectangle.Height / 2) - (Main.lblCopyright.ClientRectangle.Height / 2)
        Main.lblURL.Top = (Main.Panel1.ClientRectangle.Height / 2) - (Main.lblURL.ClientRectangle.Height / 2)

        Main.lblTITLE.Top = 7
        Main.lblShortDesc.Top = Main.lblTITLE.Bottom - 2
        Main.lblTITLE.Text = APP_NAME
        Main.lblShortDesc.Text = APP_SHORT_DESC


        Main.ICO.Left = LeftOffset
        Main.ICO.Top = 3

        Main.lblTITLE.Left = Main.ICO.Right + 7
        Main.lblShortDesc.Left = Main.lblTITLE.Left + 1

        Main.ORDERBUTTON.Top = Main.lblLine.ClientRectangle.Height / 2 - Main.ORDERBUTTON.ClientRectangle.Height / 2

        ' Top is reused as the right margin, so the button's gap to the right edge equals its gap
        ' from the top.
        Main.ORDERBUTTON.Left = Main.ClientRectangle.Width - Main.ORDERBUTTON.ClientRectangle.Width - Main.ORDERBUTTON.Top
    End Sub

    Sub ORDER_NOW(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OPEN_ORDERING_URL()
    End Sub

    Sub OPEN_ORDERING_URL()
        On Error Resume Next
        If IS_TRIAL_VERSION Then
            OpenURL("http://www.examplevendor.example/order/" & APP_TAG)
        Else
            OpenURL("http://www.examplevendor.example/products/" & APP_TAG)
        End If
    End Sub

    Sub OpenURL(ByVal URL As String)
        ' Errors are not caught here; from OPEN_ORDERING_URL they are suppressed by its On Error
        ' Resume Next.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", URL)
        Else
            Process.Start(URL)
        End If
    End Sub

End Module
