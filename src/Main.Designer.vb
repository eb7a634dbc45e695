<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.ORDERBUTTON = New System.Windows.Forms.Button()
        Me.ICO = New System.Windows.Forms.PictureBox()
        Me.lblTITLE = New System.Windows.Forms.Label()
        Me.lblShortDesc = New System.Windows.Forms.Label()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lblURL = New System.Windows.Forms.Label()
        '
        'ORDERBUTTON
        '
        Me.ORDERBUTTON.Size = New System.Drawing.Size(100, 30)
        Me.ORDERBUTTON.Text = "Order Now"
        '
        'ICO
        '
        Me.ICO.BackColor = System.Drawing.Color.White
        Me.ICO.Size = New System.Drawing.Size(48, 48)
        '
        'lblTITLE
        '
        Me.lblTITLE.AutoSize = True
        Me.lblTITLE.BackColor = System.Drawing.Color.White
        Me.lblTITLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        '
        'lblShortDesc
        '
        Me.lblShortDesc.AutoSize = True
        Me.lblShortDesc.BackColor = System.Drawing.Color.White
        '
        'lblLine
        '
        Me.lblLine.BackColor = System.Drawing.Color.White
        Me.lblLine.Size = New System.Drawing.Size(640, 54)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblCopyright)
        Me.Panel1.Controls.Add(Me.lblURL)
        Me.Panel1.Size = New System.Drawing.Size(620, 30)
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        '
        'lblURL
        '
        Me.lblURL.AutoSize = True
        Me.lblURL.Text = "www.examplevendor.example"
        '
        'Main
        '
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ORDERBUTTON, Me.ICO, Me.lblTITLE, Me.lblShortDesc, Me.lblLine, Me.Panel1})
    End Sub

    Friend WithEvents ORDERBUTTON As System.Windows.Forms.Button
    Friend WithEvents ICO As System.Windows.Forms.PictureBox
    Friend WithEvents lblTITLE As System.Windows.Forms.Label
    Friend WithEvents lblShortDesc As System.Windows.Forms.Label
    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblURL As System.Windows.Forms.Label
End Class
