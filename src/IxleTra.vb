Imports System.IO
Imports System.Net.Mail
Imports System.Net

Public Class IxleTra

    ''' <summary>
    ''' Settings file beside the executable: twelve fields joined by ";" in the order saveini writes
    ''' them and inilesen reads them back.
    ''' </summary>
    Dim inipath As String = Application.StartupPath + "/evnevel.ini" 'Ini pfad festlegen

    Private Sub cmdquelle_Click(ByVal sender As System.Object, ByVal e As _
        System.EventArgs) Handles cmdquelle.Click

        'Folderbrowser öffnen und den ausgewählten Pfad in das Textfeld schreiben
        FolderBrowserDialog1.ShowDialog()
        ' If the dialog is cancelled, the previous selection (empty the first time) is written
        ' back.
        txtpath.Text = FolderBrowserDialog1.SelectedPath

    End Sub

    Private Sub IxleTra_Load(ByVal sender As System.Object, ByVal _
        e As System.EventArgs) Handles Me.Load

        ' The file has to exist before inilesen reads it, or the first start fails on a missing
        ' file.
        createini() 'Erstell ini

        inilesen() 'ini lesen

        lblaktiv.Text = "Der Prüftimer ist inaktiv"
        'Wenn eine Textbox leer sein, soll eine Fehlermeldung augegen -> Meldung ausgeben
        If txttimerintervall.Text <> "" Then

        Else
            MsgBox("Bitte füllen sie alle Felder aus!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If


        ' Timer2 keeps the fields locked while Timer1 runs and unlocked while it is stopped.
        Timer2.Start()
    End Sub

    Private Sub dateialterprüfen()

        'Pfad zum Ordner in Variable speicherrn
        Dim ordnerpath As String = txtpath.Text
        'Aktuelles Datum
        Dim heute As Date = Date.Now

        'Schreibfehler abfangen
        Try
            'Speichert die Eingabe Minuten in einen Integer Variable
            Dim dauer As Integer = txttime.Text
            'durchgehe alle Dateien im angegebenen Pfad
            For Each Datei As String In My.Computer.FileSystem.GetFiles(ordnerpath)
                'Wenn der Sucheintrag der Dateianfang in der Variable Datei stimmt und die erstelle Zeit Datei älter als die
                If System.IO.Path.GetFileName(Datei).StartsWith(txtdateianfang.Text) Or txtdateianfang.Text = ".*" Then
                    ' This uses the creation time, not the last write time. Created 10:00 with 30
                    ' minutes: an alert is sent from 10:30 on.
                    Dim dateidatum As Date = System.IO.File.GetCreationTime(Datei)
                    'Fügt die eingetragene Minuten zu der Zeit hinzu.
                    dateidatum = dateidatum.AddMinutes(dauer)
                    'Wenn das Dateidatum kleiner ist als das aktuelle Datum -> Datum älter als angegeben
                    If dateidatum < heute Then
                        ' Only one mail is sent per check, for the first overdue file found.
                        emailsenden()

                        lblaktiv.Text = "Nächste Prüfung : " & DateTime.Now.AddMinutes(Val(txttimerintervall.Text))
                        lblstatus.Text = "Letzte Prüfung: " & Date.Now & vbCrLf & "Es befinden sich Dateien in dem Ordner," & vbCrLf & "die das angegebene Dateialter überschritten haben!"
                        Exit Sub
                    End If
                End If
            Next
        Catch ex As Exception
            ' Folder errors and a Minuten field that is no number end here without updating the
            ' status. Send errors are caught in emailsenden, so the "found" status is still shown.
            MsgBox("Fehler: " + ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End Try


        'Wenn da keine Datei älter ist, weise den user darauf hin!
        lblaktiv.Text = "Nächste Prüfung : " & DateTime.Now.AddMinutes(Val(txttimerintervall.Text))
        lblstatus.Text = "Letzte Prüfung: " & Date.Now & vbCrLf & "Es befinden sich  keine Dateien in dem Ordner," & vbCrLf & "die das angegebene Dateialter überschritten haben!"
    End Sub
    Private Sub emailsenden()
        '************************************************************************eMail Variablen Festlegung
        Dim message As MailMessage = New MailMessage()
        Dim cred As NetworkCredential = New NetworkCredential()
        Dim smtp As SmtpClient = New SmtpClient()
        smtp.Host = txthost.Text

        If txtport.Text = "" Then
            ' The default 25 is written back into the field, so it is saved on close.
            txtport.Text = 25
        End If
        smtp.Port = txtport.Text

        cred.UserName = txtuser.Text
        cred.Password = txtpw.Text
        smtp.UseDefaultCredentials = False
        smtp.Credentials = cred
        Try

            message.IsBodyHtml = False
            message.From = New MailAddress(txtabsender.Text)
            message.To.Add(txtempfänger0.Text)

            message.Subject = txtbetreff.Text
            message.Body = txtmailinhalt.Text
            smtp.Send(message)
        Catch ex As Exception
            MsgBox("Fehler: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        Finally
            message.Dispose()
            smtp.Dispose()
        End Try


    End Sub


    Private Sub DateienHolenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateienHolenToolStripMenuItem.Click
        dateialterprüfen()

    End Sub

    Private Sub inilesen()
        'inhalt in variable packen
        Try
            Dim inhalt As String = My.Computer.FileSystem.ReadAllText(inipath)

            'bei ";" splitten
            Dim Inhalte() As String = inhalt.Split(";")
            For i As Integer = 0 To Inhalte.Length - 1
                Inhalte(i) = Inhalte(i).Replace("%3B", ";").Replace("%25", "%")
            Next
            'inhalte in variablen schreiben
            txthost.Text = Inhalte(0)
            txtport.Text = Inhalte(1)
            txtuser.Text = Inhalte(2)
            Try
                txtpw.Text = System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(Inhalte(3)), Nothing, DataProtectionScope.CurrentUser))
            Catch
                ' A password saved before it was protected stands in plain text.
                txtpw.Text = Inhalte(3)
            End Try
            txtabsender.Text = Inhalte(4)
            txtbetreff.Text = Inhalte(5)
            txtempfänger0.Text = Inhalte(6)
            txtmailinhalt.Text = Inhalte(7)
            txtpath.Text = Inhalte(8)
            txtdateianfang.Text = Inhalte(9)
            txttime.Text = Inhalte(10)
            txttimerintervall.Text = Inhalte(11)
        Catch ex As Exception
            ' A file freshly made by createini has one empty field, so reading stops at index 1
            ' with this message, in any language of the runtime.
            If TypeOf ex Is IndexOutOfRangeException Then
                MsgBox("Fehler: Der Inhalt der ini Datei konnte nicht gelesen werden!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Else
                MsgBox("Fehler: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            End If
            Exit Sub
        End Try


    End Sub

    Private Sub saveini()
        'ini schreiben...
        Dim inhalt As String

        Try
            ' This order must match the indexes in inilesen. A ";" or "%" typed into a field, such
            ' as the mail body, is written as "%3B" or "%25", and inilesen turns it back. The
            ' password is stored protected for the current Windows user (DPAPI), not in plain text.
            Dim pw As String = Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(txtpw.Text), Nothing, DataProtectionScope.CurrentUser))
            inhalt = String.Join(";", Array.ConvertAll({txthost.Text, txtport.Text, txtuser.Text, pw, txtabsender.Text, txtbetreff.Text, txtempfänger0.Text, txtmailinhalt.Text, txtpath.Text, txtdateianfang.Text, txttime.Text, txttimerintervall.Text}, Function(feld) feld.Replace("%", "%25").Replace(";", "%3B")))
            My.Computer.FileSystem.WriteAllText(inipath, inhalt, False)


        Catch ex As Exception
            MsgBox("Fehler: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End Try


    End Sub


    Private Sub IxleTra_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Settings are only written on closing. Until then, edits live only in the text boxes.
        saveini() 'beim beenden des programes die ini schreiben
    End Sub
    Public Sub createini()
        Try
            'Falls Datei nicht vorhanden, erstelle sie
            If Not My.Computer.FileSystem.FileExists(inipath) Then
                Dim datei As FileStream = File.Create(inipath)
                System.Threading.Thread.Sleep(2000)
                datei.Close()
            End If
        Catch ex As Exception
            MsgBox("Fehler: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End Try

    End Sub


    Private Sub TimerAnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAnToolStripMenuItem.Click
        'Wenn der Menüpunkt bereits aktiv ist , deaktivieren
        If TimerAnToolStripMenuItem.Checked = True Then
            TimerAnToolStripMenuItem.Checked = False
            Timer1.Stop()
            lblaktiv.Text = "Der Prüftimer ist inaktiv"
        Else
            'Ansonsten aktivieren
            TimerAnToolStripMenuItem.Checked = True
            ' Minutes to milliseconds: 5 gives 300000. An interval that is empty, no number, not
            ' positive or above 35791 (which overflows Integer) is refused and the timer stays off.
            Try
                Dim zahl As Integer = txttimerintervall.Text
                Timer1.Interval = 60000 * zahl
            Catch ex As Exception
                TimerAnToolStripMenuItem.Checked = False
                MsgBox("Fehler: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                Exit Sub
            End Try
            Timer1.Start()

            lblaktiv.Text = "Nächste Prüfung : " & DateTime.Now.AddMinutes(txttimerintervall.Text)

        End If
    End Sub

    Private Sub txttimerintervall_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttimerintervall.TextChanged
        Dim zahl As Integer
        ' Partial, non-positive or too large input (above 35791 the milliseconds overflow Integer)
        ' is ignored here, so typing does not raise.
        If Not Integer.TryParse(txttimerintervall.Text, zahl) OrElse zahl <= 0 OrElse zahl > 35791 Then Exit Sub
        Timer1.Interval = 60000 * zahl

        lblaktiv.Text = "Nächste Prüfung : " & DateTime.Now.AddMinutes(txttimerintervall.Text)




    End Sub

    Private Sub ÜberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜberToolStripMenuItem.Click
        SplashScreen1.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        dateialterprüfen()


    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        'Textboxen bearbeiten
        If Timer1.Enabled Then
            txtpath.Enabled = False
            txtabsender.Enabled = False
            txtbetreff.Enabled = False
            txtdateianfang.Enabled = False
            label.Enabled = False
            txtempfänger0.Enabled = False
            txthost.Enabled = False
            txtmailinhalt.Enabled = False
            txtport.Enabled = False
            txtpw.Enabled = False
            txttime.Enabled = False
            txttimerintervall.Enabled = False
            txtuser.Enabled = False

        Else
            txtpath.Enabled = True
            txtabsender.Enabled = True
            txtbetreff.Enabled = True
            txtdateianfang.Enabled = True
            label.Enabled = True
            txtempfänger0.Enabled = True
            txthost.Enabled = True
            txtmailinhalt.Enabled = True
            txtport.Enabled = True
            txtpw.Enabled = True
            txttime.Enabled = True
            txttimerintervall.Enabled = True
            txtuser.Enabled = True
            ' While Timer1 is stopped, each Timer2 tick overwrites any "Nächste Prüfung" text set
            ' by a manual check.
            lblaktiv.Text = "Der Prüftimer ist inaktiv"

        End If

    End Sub

    Private Sub AufUpdatesPrüfenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AufUpdatesPrüfenToolStripMenuItem.Click

        Form2.updateprüfen()

    End Sub
End Class
