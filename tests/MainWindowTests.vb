Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The main window's jobs through the form as the program builds it. The test command starts
''' an aiosmtpd on 127.0.0.1:2525 that stores each mail in the maildir IXLETRA_MAILDIR.
''' No path here may reach a message box: they are modal.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Every test writes and deletes this same file in the program's startup folder, which is why
    ''' the assembly turns off parallel test runs.
    ''' </summary>
    Private ReadOnly inipath As String = Path.Combine(Application.StartupPath, "evnevel.ini")
    ''' <summary>
    ''' Each test instance gets its own empty folder, named with 32 hex digits and no hyphens, so
    ''' aged files from one test never reach another.
    ''' </summary>
    Private ReadOnly ordner As String = Path.Combine(Path.GetTempPath(), "ixletra-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Every form a test opens is recorded here so Dispose can close it, even when an assertion
    ''' fails first.
    ''' </summary>
    Private ReadOnly fenster As New List(Of Form)

    Public Sub New()
        Directory.CreateDirectory(ordner)
        ' The twelve semicolon-separated fields are host, port, user, password, sender, subject,
        ' recipient, body, folder, file prefix, age in minutes and timer interval in minutes, the
        ' order the first test checks. The folder field is this test's own temporary folder.
        File.WriteAllText(inipath, "127.0.0.1;2525;user;pw;alarm@example.test;Alte Dateien;admin@example.test;Bitte pruefen;" & ordner & ";alt;30;5")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In fenster
            ' Closing saves the fields to the ini, as the closing test shows, so forms are closed
            ' before the ini is deleted; otherwise a later close would write it again.
            f.Close()
        Next
        File.Delete(inipath)
        Directory.Delete(ordner, True)
    End Sub

    Private Function Starten() As Global.IxleTra.IxleTra
        Dim f As New Global.IxleTra.IxleTra()
        fenster.Add(f)
        ' The fields are already filled from the ini when Show returns, as the first test checks.
        f.Show()
        Return f
    End Function

    Private Sub AlteDatei(ByVal name As String, ByVal minuten As Integer)
        Dim datei As String = Path.Combine(ordner, name)
        File.WriteAllText(datei, "")
        ' Mono gives the last write time as the creation time.
        File.SetCreationTime(datei, Date.Now.AddMinutes(-minuten))
        ' With minuten = 120 the file is two hours old, past the 30-minute limit in the ini; 10
        ' keeps it younger.
        File.SetLastWriteTime(datei, Date.Now.AddMinutes(-minuten))
    End Sub

    Private Shared Function Mails() As String()
        Dim neu As String = Path.Combine(Environment.GetEnvironmentVariable("IXLETRA_MAILDIR"), "new")
        ' New mail lands in the maildir's "new" folder; before the first delivery that folder may
        ' not exist, so an empty list is returned.
        Return If(Directory.Exists(neu), Directory.GetFiles(neu), New String() {})
    End Function

    Private Shared Sub Warten(ByVal ms As Integer)
        Dim bis As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < bis
            ' Pumping messages instead of only sleeping lets the form's timer and label updates
            ' run on this thread.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub Start_ReadsTheTwelveFieldsOfEvnevelIniInOrder()
        Dim f = Starten()

        Assert.Equal(New String() {"127.0.0.1", "2525", "user", "pw", "alarm@example.test", "Alte Dateien", "admin@example.test", "Bitte pruefen", ordner, "alt", "30", "5"},
                     New String() {f.txthost.Text, f.txtport.Text, f.txtuser.Text, f.txtpw.Text, f.txtabsender.Text, f.txtbetreff.Text, f.txtempfänger0.Text, f.txtmailinhalt.Text, f.txtpath.Text, f.txtdateianfang.Text, f.txttime.Text, f.txttimerintervall.Text})
        Assert.Equal("Der Prüftimer ist inaktiv", f.lblaktiv.Text)
    End Sub

    <Fact>
    Public Sub Closing_WritesTheFieldsInSaveiniOrder_AndTheNextStartReadsThem()
        Dim f = Starten()
        f.txthost.Text = "mail.example.test"
        f.txtbetreff.Text = "Neu"
        ' The semicolon and percent sign would break the saved line, so they are expected as %3B
        ' and %25.
        f.txtmailinhalt.Text = "Bitte; zu 100% pruefen"
        f.txttimerintervall.Text = "7"
        f.Close()

        Dim felder As String() = File.ReadAllText(inipath).Split(";"c)
        ' The password is not saved as typed; it is only checked to differ, then reset so the rest
        ' of the line can be compared, and the next start must read back "pw".
        Assert.NotEqual("pw", felder(3))
        felder(3) = "pw"
        Assert.Equal("mail.example.test;2525;user;pw;alarm@example.test;Neu;admin@example.test;Bitte%3B zu 100%25 pruefen;" & ordner & ";alt;30;7", String.Join(";", felder))
        Dim zweiter = Starten()
        Assert.Equal("pw", zweiter.txtpw.Text)
        Assert.Equal("mail.example.test", zweiter.txthost.Text)
        Assert.Equal("Neu", zweiter.txtbetreff.Text)
        Assert.Equal("Bitte; zu 100% pruefen", zweiter.txtmailinhalt.Text)
        Assert.Equal(ordner, zweiter.txtpath.Text)
        Assert.Equal("7", zweiter.txttimerintervall.Text)
    End Sub

    <Fact>
    Public Sub ManualCheck_OldMatchingFiles_SendOneAlertMailWithTheFormsFields()
        AlteDatei("alt_1.txt", 120)
        AlteDatei("alt_2.txt", 120)
        Dim f = Starten()
        Dim vorher = Mails()

        f.DateienHolenToolStripMenuItem.PerformClick()

        ' Except drops mail from earlier tests, and Single requires one mail for both old files
        ' together.
        Dim mail As String = File.ReadAllText(Assert.Single(Mails().Except(vorher)))
        Assert.Contains("From: alarm@example.test", mail)
        Assert.Contains("To: admin@example.test", mail)
        Assert.Contains("Subject: Alte Dateien", mail)
        Assert.Contains("Bitte pruefen", mail)
        Assert.Contains("Es befinden sich Dateien in dem Ordner", f.lblstatus.Text)
    End Sub

    <Theory>
    <InlineData("bericht.txt", ".*", 120, True)>
    <InlineData("bericht.txt", "alt", 120, False)>
    <InlineData("alt_neu.txt", "alt", 10, False)>
    Public Sub ManualCheck_MatchesThePrefixOrAll_AndOnlyFilesOlderThanTheMinutes(ByVal name As String, ByVal anfang As String, ByVal alter As Integer, ByVal gemeldet As Boolean)
        ' ".*" matches any name, "alt" skips "bericht.txt", and a 10-minute-old file stays under
        ' the 30-minute limit.
        AlteDatei(name, alter)
        Dim f = Starten()
        f.txtdateianfang.Text = anfang
        Dim vorher As Integer = Mails().Length

        f.DateienHolenToolStripMenuItem.PerformClick()

        Assert.Equal(If(gemeldet, vorher + 1, vorher), Mails().Length)
        ' The double space in the "keine" text matches the label exactly.
        Assert.Contains(If(gemeldet, "Es befinden sich Dateien", "Es befinden sich  keine Dateien"), f.lblstatus.Text)
    End Sub

    <Fact>
    Public Sub Timer_ChecksEveryIntervalMinutes_LocksTheFieldsWhileOn()
        Dim f = Starten()

        f.TimerAnToolStripMenuItem.PerformClick()
        Warten(300)
        Assert.True(f.Timer1.Enabled)
        ' The ini's 5 minutes becomes 300000 milliseconds.
        Assert.Equal(5 * 60000, f.Timer1.Interval)
        Assert.StartsWith("Nächste Prüfung : ", f.lblaktiv.Text)
        Assert.False(f.txthost.Enabled)
        Assert.False(f.txttimerintervall.Enabled)

        f.txttimerintervall.Text = "2"
        ' The interval follows the text box at once, even though the field is disabled while the
        ' timer runs.
        Assert.Equal(2 * 60000, f.Timer1.Interval)

        f.TimerAnToolStripMenuItem.PerformClick()
        Warten(300)
        Assert.False(f.Timer1.Enabled)
        Assert.True(f.txthost.Enabled)
        Assert.Equal("Der Prüftimer ist inaktiv", f.lblaktiv.Text)

        ' Above 35791 minutes the milliseconds overflow: the edit is ignored, not raised.
        f.txttimerintervall.Text = "40000"
        ' 40000 × 60000 is 2,400,000,000, above Int32's 2,147,483,647, while 35791 × 60000 is
        ' 2,147,460,000 and still fits.
        Assert.Equal(2 * 60000, f.Timer1.Interval)
    End Sub

    <Fact>
    Public Sub About_ShowsSplashScreen1WithTitleAndVersion()
        Dim f = Starten()

        f.ÜberToolStripMenuItem.PerformClick()

        ' About opens the splash form on its own, so it is found through OpenForms and recorded
        ' for closing.
        Dim über = Application.OpenForms.OfType(Of Global.IxleTra.SplashScreen1)().Single()
        fenster.Add(über)
        Assert.True(über.Visible)
        Assert.Equal("IxleTra", über.ApplicationTitle.Text)
        Assert.Equal("Version 1.0", über.Version.Text)
    End Sub

End Class
