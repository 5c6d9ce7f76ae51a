<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtiTunes2 = New System.Windows.Forms.TextBox()
        Me.lbl = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtiTunes = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ComBoxIpsw = New System.Windows.Forms.ComboBox()
        Me.txtIPSW3 = New System.Windows.Forms.TextBox()
        Me.txtIPSW2 = New System.Windows.Forms.TextBox()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.txtIPSW = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.About = New System.Windows.Forms.TabPage()
        Me.lblChk = New System.Windows.Forms.LinkLabel()
        Me.lblAbout = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblIden = New System.Windows.Forms.Label()
        Me.ComBoxiDen = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.resizew = New System.Windows.Forms.Timer(Me.components)
        Me.network = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.About.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.About)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(556, 152)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtiTunes2)
        Me.TabPage1.Controls.Add(Me.lbl)
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.txtiTunes)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(548, 124)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "iTunes"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtiTunes2
        '
        Me.txtiTunes2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtiTunes2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.99!)
        Me.txtiTunes2.Location = New System.Drawing.Point(40, 48)
        Me.txtiTunes2.Multiline = True
        Me.txtiTunes2.Name = "txtiTunes2"
        Me.txtiTunes2.Size = New System.Drawing.Size(500, 32)
        Me.txtiTunes2.TabIndex = 4
        '
        'lbl
        '
        Me.lbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl.AutoSize = True
        Me.lbl.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl.Location = New System.Drawing.Point(-3, 108)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(49, 16)
        Me.lbl.TabIndex = 3
        Me.lbl.Text = "Label3"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(502, 108)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(43, 16)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Close"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(37, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Enter"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(249, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Check"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtiTunes
        '
        Me.txtiTunes.AutoCompleteCustomSource.AddRange(New String() {"latest", "version", "releasedate", "download", "datefound"})
        Me.txtiTunes.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtiTunes.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtiTunes.Location = New System.Drawing.Point(82, 20)
        Me.txtiTunes.Name = "txtiTunes"
        Me.txtiTunes.Size = New System.Drawing.Size(161, 21)
        Me.txtiTunes.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ComBoxIpsw)
        Me.TabPage2.Controls.Add(Me.txtIPSW3)
        Me.TabPage2.Controls.Add(Me.txtIPSW2)
        Me.TabPage2.Controls.Add(Me.lbl2)
        Me.TabPage2.Controls.Add(Me.txtIPSW)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(548, 124)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "IPSW"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ComBoxIpsw
        '
        Me.ComBoxIpsw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComBoxIpsw.FormattingEnabled = True
        Me.ComBoxIpsw.Items.AddRange(New Object() {"iPhone 3G'S", "iPhone 4", "iPhone 4S", "iPhone 5", "iPhone 5C", "iPhone 5S", "iPhone 6", "iPhone 6 Plus", "iPad 3rd Gen", "iPad 4th Gen", "iPad Air", "iPad Air 2"})
        Me.ComBoxIpsw.Location = New System.Drawing.Point(432, 15)
        Me.ComBoxIpsw.Name = "ComBoxIpsw"
        Me.ComBoxIpsw.Size = New System.Drawing.Size(113, 23)
        Me.ComBoxIpsw.TabIndex = 10
        '
        'txtIPSW3
        '
        Me.txtIPSW3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIPSW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.99!)
        Me.txtIPSW3.Location = New System.Drawing.Point(27, 56)
        Me.txtIPSW3.Multiline = True
        Me.txtIPSW3.Name = "txtIPSW3"
        Me.txtIPSW3.Size = New System.Drawing.Size(521, 26)
        Me.txtIPSW3.TabIndex = 9
        '
        'txtIPSW2
        '
        Me.txtIPSW2.AutoCompleteCustomSource.AddRange(New String() {"url", "filename", "datefound", "filesize", "version", "buildid", "download"})
        Me.txtIPSW2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtIPSW2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtIPSW2.Location = New System.Drawing.Point(236, 17)
        Me.txtIPSW2.Name = "txtIPSW2"
        Me.txtIPSW2.Size = New System.Drawing.Size(100, 21)
        Me.txtIPSW2.TabIndex = 7
        '
        'lbl2
        '
        Me.lbl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl2.AutoSize = True
        Me.lbl2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl2.Location = New System.Drawing.Point(3, 103)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(0, 16)
        Me.lbl2.TabIndex = 1
        '
        'txtIPSW
        '
        Me.txtIPSW.AutoCompleteCustomSource.AddRange(New String() {"IPhone2,1", "IPhone3,1", "IPhone3,2", "IPhone3,3", "IPhone4,1", "IPhone5,1", "IPhone5,2", "IPhone5,3", "IPhone5,4", "IPhone6,1", "IPhone6,2", "IPhone7,1", "IPhone7,2", "IPad3,1", "IPad3,2", "IPad3,3", "IPad3,4", "IPad3,5", "IPad3,6", "IPad4,1", "IPad4,2", "IPad4,3", "IPad4,4", "IPad4,5", "IPad4,6", "IPad4,7", "IPad4,8", "IPad4,9", "IPad5,3", "IPad5,4"})
        Me.txtIPSW.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtIPSW.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtIPSW.Location = New System.Drawing.Point(69, 17)
        Me.txtIPSW.Name = "txtIPSW"
        Me.txtIPSW.Size = New System.Drawing.Size(161, 21)
        Me.txtIPSW.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(24, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Enter"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(342, 17)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Check"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'About
        '
        Me.About.Controls.Add(Me.lblChk)
        Me.About.Controls.Add(Me.lblAbout)
        Me.About.Controls.Add(Me.Label6)
        Me.About.Controls.Add(Me.LinkLabel3)
        Me.About.Controls.Add(Me.Label5)
        Me.About.Controls.Add(Me.Label4)
        Me.About.Controls.Add(Me.Label3)
        Me.About.Controls.Add(Me.PictureBox1)
        Me.About.Controls.Add(Me.LinkLabel2)
        Me.About.Location = New System.Drawing.Point(4, 24)
        Me.About.Name = "About"
        Me.About.Padding = New System.Windows.Forms.Padding(3)
        Me.About.Size = New System.Drawing.Size(548, 124)
        Me.About.TabIndex = 2
        Me.About.Text = "About:"
        Me.About.UseVisualStyleBackColor = True
        '
        'lblChk
        '
        Me.lblChk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChk.AutoSize = True
        Me.lblChk.Location = New System.Drawing.Point(439, 0)
        Me.lblChk.Name = "lblChk"
        Me.lblChk.Size = New System.Drawing.Size(109, 16)
        Me.lblChk.TabIndex = 8
        Me.lblChk.TabStop = True
        Me.lblChk.Text = "Check for update"
        '
        'lblAbout
        '
        Me.lblAbout.AutoSize = True
        Me.lblAbout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.99!)
        Me.lblAbout.Location = New System.Drawing.Point(218, 30)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(69, 17)
        Me.lblAbout.TabIndex = 7
        Me.lblAbout.Text = "Mr.AlnoNex"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(134, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Machine ID:"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(134, 67)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(154, 16)
        Me.LinkLabel3.TabIndex = 5
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "For More info Click Here."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label5.Location = New System.Drawing.Point(134, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(283, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "This Programe is just for Educational purpose only."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.99!)
        Me.Label4.Location = New System.Drawing.Point(218, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Mr.AlnoNex"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(134, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Created By:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.apple
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(505, 103)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(40, 16)
        Me.LinkLabel2.TabIndex = 0
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Help:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblIden)
        Me.TabPage3.Controls.Add(Me.ComBoxiDen)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(548, 124)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "iDentify"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblIden
        '
        Me.lblIden.AutoSize = True
        Me.lblIden.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.99!)
        Me.lblIden.Location = New System.Drawing.Point(29, 74)
        Me.lblIden.Name = "lblIden"
        Me.lblIden.Size = New System.Drawing.Size(86, 29)
        Me.lblIden.TabIndex = 2
        Me.lblIden.Text = "Label8"
        '
        'ComBoxiDen
        '
        Me.ComBoxiDen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComBoxiDen.FormattingEnabled = True
        Me.ComBoxiDen.Items.AddRange(New Object() {"A1403", "A1416", "A1430", "A1432", "A1454", "A1455", "A1458", "A1459", "A1460", "A1474", "A1475", "A1476", "A1489", "A1490", "A1491"})
        Me.ComBoxiDen.Location = New System.Drawing.Point(185, 19)
        Me.ComBoxiDen.MaxDropDownItems = 15
        Me.ComBoxiDen.Name = "ComBoxiDen"
        Me.ComBoxiDen.Size = New System.Drawing.Size(121, 23)
        Me.ComBoxiDen.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(29, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Choose Model Number:"
        '
        'resizew
        '
        Me.resizew.Interval = 22000
        '
        'network
        '
        Me.network.Interval = 30000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 152)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Apple Checker & downloader"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.About.ResumeLayout(False)
        Me.About.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtiTunes As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents resizew As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIPSW As System.Windows.Forms.TextBox
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents network As System.Windows.Forms.Timer
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents txtIPSW2 As System.Windows.Forms.TextBox
    Friend WithEvents About As System.Windows.Forms.TabPage
    Friend WithEvents txtiTunes2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIPSW3 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents ComBoxIpsw As System.Windows.Forms.ComboBox
    Friend WithEvents lblAbout As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblChk As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ComBoxiDen As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblIden As System.Windows.Forms.Label

End Class
