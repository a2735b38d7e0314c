<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IxleTra
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IxleTra))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtpath = New System.Windows.Forms.TextBox()
        Me.txtdateianfang = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateienHolenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerAnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txttimerintervall = New System.Windows.Forms.TextBox()
        Me.cmdquelle = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txttime = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtmailinhalt = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtempfänger0 = New System.Windows.Forms.TextBox()
        Me.label = New System.Windows.Forms.Label()
        Me.txtbetreff = New System.Windows.Forms.TextBox()
        Me.txtabsender = New System.Windows.Forms.TextBox()
        Me.txtpw = New System.Windows.Forms.TextBox()
        Me.txtuser = New System.Windows.Forms.TextBox()
        Me.txtport = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txthost = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblaktiv = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.AufUpdatesPrüfenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Pfad:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Dateianfang:"
        '
        'txtpath
        '
        Me.txtpath.Location = New System.Drawing.Point(86, 24)
        Me.txtpath.Name = "txtpath"
        Me.txtpath.Size = New System.Drawing.Size(333, 20)
        Me.txtpath.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtpath, "Pfad zum Ordner der überprüft werden soll.")
        '
        'txtdateianfang
        '
        Me.txtdateianfang.Location = New System.Drawing.Point(86, 50)
        Me.txtdateianfang.Name = "txtdateianfang"
        Me.txtdateianfang.Size = New System.Drawing.Size(247, 20)
        Me.txtdateianfang.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtdateianfang, "Wenn Datei mit ... anfängt dann überprüfen, "".*"" um alle zu überprüfen.")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(536, 24)
        Me.MenuStrip1.TabIndex = 20
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateienHolenToolStripMenuItem, Me.TimerAnToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'DateienHolenToolStripMenuItem
        '
        Me.DateienHolenToolStripMenuItem.Name = "DateienHolenToolStripMenuItem"
        Me.DateienHolenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.DateienHolenToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.DateienHolenToolStripMenuItem.Text = "Manuell prüfen"
        '
        'TimerAnToolStripMenuItem
        '
        Me.TimerAnToolStripMenuItem.Name = "TimerAnToolStripMenuItem"
        Me.TimerAnToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TimerAnToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.TimerAnToolStripMenuItem.Text = "Timer an/aus"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÜberToolStripMenuItem, Me.AufUpdatesPrüfenToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HilfeToolStripMenuItem.Text = "&Hilfe"
        '
        'ÜberToolStripMenuItem
        '
        Me.ÜberToolStripMenuItem.Name = "ÜberToolStripMenuItem"
        Me.ÜberToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.ÜberToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ÜberToolStripMenuItem.Text = "&Über"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(536, 115)
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txttimerintervall)
        Me.GroupBox1.Controls.Add(Me.cmdquelle)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txttime)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtdateianfang)
        Me.GroupBox1.Controls.Add(Me.txtpath)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 139)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 134)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dateieinstellungen"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Prüfintervall in Minuten:"
        '
        'txttimerintervall
        '
        Me.txttimerintervall.Location = New System.Drawing.Point(135, 102)
        Me.txttimerintervall.Name = "txttimerintervall"
        Me.txttimerintervall.Size = New System.Drawing.Size(27, 20)
        Me.txttimerintervall.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txttimerintervall, "Prüfintervall in Minuten")
        '
        'cmdquelle
        '
        Me.cmdquelle.Location = New System.Drawing.Point(432, 22)
        Me.cmdquelle.Name = "cmdquelle"
        Me.cmdquelle.Size = New System.Drawing.Size(25, 23)
        Me.cmdquelle.TabIndex = 23
        Me.cmdquelle.Text = "..."
        Me.ToolTip1.SetToolTip(Me.cmdquelle, "Pfad auswählen")
        Me.cmdquelle.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(204, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Minuten."
        '
        'txttime
        '
        Me.txttime.Location = New System.Drawing.Point(171, 76)
        Me.txttime.Name = "txttime"
        Me.txttime.Size = New System.Drawing.Size(27, 20)
        Me.txttime.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txttime, "E-Mail senden wenn die Datei älter ist als angegeben")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Meldung wenn Datein älter als:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtmailinhalt)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtempfänger0)
        Me.GroupBox2.Controls.Add(Me.label)
        Me.GroupBox2.Controls.Add(Me.txtbetreff)
        Me.GroupBox2.Controls.Add(Me.txtabsender)
        Me.GroupBox2.Controls.Add(Me.txtpw)
        Me.GroupBox2.Controls.Add(Me.txtuser)
        Me.GroupBox2.Controls.Add(Me.txtport)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txthost)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 273)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 215)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "E-Mail Einstellungen"
        '
        'txtmailinhalt
        '
        Me.txtmailinhalt.Location = New System.Drawing.Point(93, 143)
        Me.txtmailinhalt.Multiline = True
        Me.txtmailinhalt.Name = "txtmailinhalt"
        Me.txtmailinhalt.Size = New System.Drawing.Size(277, 56)
        Me.txtmailinhalt.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.txtmailinhalt, "E-Mail Inhalt")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "E-Mail Inhalt:"
        '
        'txtempfänger0
        '
        Me.txtempfänger0.Location = New System.Drawing.Point(368, 82)
        Me.txtempfänger0.Name = "txtempfänger0"
        Me.txtempfänger0.Size = New System.Drawing.Size(143, 20)
        Me.txtempfänger0.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtempfänger0, "E-Mail Empfänger")
        '
        'label
        '
        Me.label.AutoSize = True
        Me.label.Location = New System.Drawing.Point(301, 85)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(61, 13)
        Me.label.TabIndex = 30
        Me.label.Text = "Empfänger:"
        '
        'txtbetreff
        '
        Me.txtbetreff.Location = New System.Drawing.Point(93, 108)
        Me.txtbetreff.Name = "txtbetreff"
        Me.txtbetreff.Size = New System.Drawing.Size(143, 20)
        Me.txtbetreff.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txtbetreff, "E-mail Betreff")
        '
        'txtabsender
        '
        Me.txtabsender.Location = New System.Drawing.Point(93, 82)
        Me.txtabsender.Name = "txtabsender"
        Me.txtabsender.Size = New System.Drawing.Size(143, 20)
        Me.txtabsender.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtabsender, "E-Mail Absender")
        '
        'txtpw
        '
        Me.txtpw.Location = New System.Drawing.Point(368, 56)
        Me.txtpw.Name = "txtpw"
        Me.txtpw.Size = New System.Drawing.Size(143, 20)
        Me.txtpw.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtpw, "Passwort für die Anmeldung am Host")
        Me.txtpw.UseSystemPasswordChar = True
        '
        'txtuser
        '
        Me.txtuser.Location = New System.Drawing.Point(93, 59)
        Me.txtuser.Name = "txtuser"
        Me.txtuser.Size = New System.Drawing.Size(143, 20)
        Me.txtuser.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtuser, "Benutzername für die Anmeldung am Host")
        '
        'txtport
        '
        Me.txtport.Location = New System.Drawing.Point(368, 30)
        Me.txtport.Name = "txtport"
        Me.txtport.Size = New System.Drawing.Size(143, 20)
        Me.txtport.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtport, "Mail Port, Standart : 25")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Betreff:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(309, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Passwort:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(333, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Port:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Benutzername:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Absender:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Host:"
        '
        'txthost
        '
        Me.txthost.Location = New System.Drawing.Point(93, 30)
        Me.txthost.Name = "txthost"
        Me.txthost.Size = New System.Drawing.Size(143, 20)
        Me.txthost.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txthost, "Mail Host")
        '
        'Timer1
        '
        Me.Timer1.Interval = 300000
        '
        'lblstatus
        '
        Me.lblstatus.AutoSize = True
        Me.lblstatus.Location = New System.Drawing.Point(12, 499)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(40, 13)
        Me.lblstatus.TabIndex = 27
        Me.lblstatus.Text = "Status:"
        Me.ToolTip1.SetToolTip(Me.lblstatus, "Letzte Prüfung")
        '
        'lblaktiv
        '
        Me.lblaktiv.AutoSize = True
        Me.lblaktiv.Location = New System.Drawing.Point(263, 499)
        Me.lblaktiv.Name = "lblaktiv"
        Me.lblaktiv.Size = New System.Drawing.Size(107, 13)
        Me.lblaktiv.TabIndex = 28
        Me.lblaktiv.Text = "Nächste Prüfung um:"
        Me.ToolTip1.SetToolTip(Me.lblaktiv, "Nächste Prüfung")
        '
        'AufUpdatesPrüfenToolStripMenuItem
        '
        Me.AufUpdatesPrüfenToolStripMenuItem.Name = "AufUpdatesPrüfenToolStripMenuItem"
        Me.AufUpdatesPrüfenToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.AufUpdatesPrüfenToolStripMenuItem.Text = "Auf Updates prüfen"
        '
        'IxleTra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 568)
        Me.Controls.Add(Me.lblaktiv)
        Me.Controls.Add(Me.lblstatus)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "IxleTra"
        Me.Text = "EvneVel Dateialter prüfen"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtpath As System.Windows.Forms.TextBox
    Friend WithEvents txtdateianfang As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateienHolenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÜberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdquelle As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txttime As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtempfänger0 As System.Windows.Forms.TextBox
    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents txtbetreff As System.Windows.Forms.TextBox
    Friend WithEvents txtabsender As System.Windows.Forms.TextBox
    Friend WithEvents txtpw As System.Windows.Forms.TextBox
    Friend WithEvents txtuser As System.Windows.Forms.TextBox
    Friend WithEvents txtport As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txthost As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents txtmailinhalt As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txttimerintervall As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimerAnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblaktiv As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents AufUpdatesPrüfenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
