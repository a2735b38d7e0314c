Imports System.Net

Public Class Form2

    ''' <summary>
    ''' Sets the waiting text and starts both timers; DoEvents lets the label paint before any
    ''' blocking work runs.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Es wird nach Updates gesucht.."
        Timer1.Start()
        Timer2.Start()
        Timer1.Enabled = True
        Timer2.Enabled = True

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Each tick appends one dot, while Timer2 resets the text, so the two timers together animate
    ''' a growing row of dots whose length depends on their intervals.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = Label1.Text & "."
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Label1.Text = "Es wird nach Updates gesucht."
    End Sub

    ''' <summary>
    ''' Checks for a newer build, shows this form as a busy indicator, and hands off to
    ''' updatedownload and copy.bat when the user agrees.
    ''' </summary>
    Sub updateprüfen()

        Me.Show()
        Me.Refresh()

        Application.DoEvents()
        ' Major and Minor are joined as text and then converted, so version 1.2 becomes 12 and the
        ' search starts at 13.
        Dim version As Integer = My.Application.Info.Version.Major & My.Application.Info.Version.Minor
        Dim assemblyname As String = My.Application.Info.AssemblyName


        Dim newupdate, updateheruntergeladen As Boolean
        newupdate = False
        ' The loop stops at the first file found on the server, so only the lowest newer version
        ' is ever offered; it probes up to version 99.
        For updateversion = version + 1 To 99

            ' For an assembly named App and updateversion 13, this asks for App13.exe.
            Dim dateiname As String = assemblyname + updateversion.ToString + ".exe"
            Dim versionsnummer As String

            If CheckIfhttpFileExists(My.Settings.Updateserver + dateiname) = True Then

                ' The busy form is closed before any prompt appears.
                Me.Close()
                Me.Dispose()

                ' A file already in the local update folder is offered for install without
                ' downloading it again; declining leaves the method.
                If (System.IO.File.Exists(Application.StartupPath & "\update\" & dateiname)) Then

                    Dim Result As MsgBoxResult = MsgBox("Update wurde schon heruntergeladen," + vbNewLine + "möchten sie das Update installieren?", MsgBoxStyle.YesNo)
                    If Result = DialogResult.Yes Then
                        ' copy.bat replaces the running executable, so End stops this process
                        ' right after the batch is launched.
                        Process.Start(Application.StartupPath & "\update\copy.bat")
                        End
                    Else
                        Exit Sub
                    End If

                End If

                Application.DoEvents()

                ' A dot goes after the first digit, so 13 is shown as 1.3.
                versionsnummer = updateversion.ToString.Insert(1, ".")

                Dim Result2 As MsgBoxResult = MsgBox("Update gefunden," + vbNewLine + "möchten sie die Version: " + versionsnummer + " herunterladen?", MsgBoxStyle.YesNo)


                If Result2 = DialogResult.Yes Then
                    ' A failed download has told the user why; nothing is offered for install.
                    If Not updatedownload(dateiname) Then Exit Sub
                    updateheruntergeladen = True
                    Exit For
                Else
                    Exit Sub
                End If

            End If

        Next

        Application.DoEvents()

        ' Reached either by Exit For after a successful download or when no version up to 99 was
        ' found.
        If updateheruntergeladen = True Then
            Dim result3 As MsgBoxResult = MsgBox("Update wurde heruntergeladen, möchten sie das Update installieren?", MsgBoxStyle.YesNo)
            If result3 = DialogResult.Yes Then
                Process.Start(Application.StartupPath & "\update\copy.bat")
                End
            Else
                Exit Sub
            End If

        Else
            Me.Close()
            Me.Dispose()
            MsgBox("Es ist noch kein Update verfügbar!", MsgBoxStyle.Information)
        End If

        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Returns True only when the request gets a response; any exception, including an HTTP error
    ''' status, gives False.
    ''' </summary>
    Function CheckIfhttpFileExists(ByVal fileUri As String) As Boolean
        Dim request As HttpWebRequest = WebRequest.Create(fileUri)

        request.Credentials = New Net.NetworkCredential("UPDATE_USER", "UPDATE_PASSWORD")
        Application.DoEvents()

        Try
            Dim response As HttpWebResponse = request.GetResponse()
            response.Close()
            Application.DoEvents()

        Catch
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns True only after both the download and the writing of copy.bat succeed; every failure
    ''' is reported in a message box first.
    ''' </summary>
    Private Function updatedownload(ByVal dateiname As String) As Boolean

        Dim updateordner As String
        updateordner = Application.StartupPath + "\update\"


        Try

            My.Computer.Network.DownloadFile(My.Settings.Updateserver + dateiname, updateordner + dateiname, "UPDATE_USER", "UPDATE_PASSWORD")

            batchzumkopierenerstellen(dateiname)
            Return True

        Catch ex As System.Net.WebException

            ' Any network error is reported to the user as no update being available.
            MsgBox("Es ist noch kein Update verfügbar!", MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox("Fehler: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
        Return False

    End Function

    ''' <summary>
    ''' Writes a batch that ends the running program, deletes its executable, copies the downloaded
    ''' file in its place, restarts it and shows a success message through a temporary VBScript.
    ''' </summary>
    Sub batchzumkopierenerstellen(ByVal dateiname As String)

        Dim batchpfad As String
        batchpfad = Application.StartupPath & "\update\copy.bat"

        If IO.Directory.Exists(Application.StartupPath + "\update\") = False Then
            IO.Directory.CreateDirectory(Application.StartupPath + "\update\")
        End If

        Dim content As String

        content = vbCrLf & vbCrLf & "tskill " & My.Application.Info.AssemblyName & _
            vbCrLf & "del """ & Application.StartupPath & "\" & My.Application.Info.AssemblyName & ".exe""" & _
            vbCrLf & "Copy """ & Application.StartupPath & "\update\" & dateiname & """ """ & Application.StartupPath & "\" & My.Application.Info.AssemblyName & ".exe""" & _
            vbCrLf & "start """" """ & Application.StartupPath & "\" & My.Application.Info.AssemblyName & ".exe""" & _
            vbCrLf & "echo msgbox""" & My.Application.Info.AssemblyName & " wurde erfolgreich aktualisiert!"">a.vbs&a.vbs&del a.vbs"

        ' False overwrites any earlier copy.bat, so the batch always refers to the latest
        ' downloaded file.
        My.Computer.FileSystem.WriteAllText(batchpfad, content, False)

    End Sub

End Class
