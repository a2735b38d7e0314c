Imports System.IO

''' <summary>
''' The update job through Form2's own code. The test command serves a folder holding
''' IxleTra11.exe on http://127.0.0.1:8099/. updateprüfen shows message boxes: tests stop short of it.
''' </summary>
Public Class UpdateTests

    <Fact>
    Public Sub Update_FindsOnlyFilesOnTheServer_AndWritesCopyBatForTheDownload()
        Dim f As New Global.IxleTra.Form2()
        Dim updateordner As String = Application.StartupPath & "\update\"
        Try
            Assert.True(f.CheckIfhttpFileExists("http://127.0.0.1:8099/IxleTra11.exe"))
            Assert.False(f.CheckIfhttpFileExists("http://127.0.0.1:8099/IxleTra12.exe"))

            f.batchzumkopierenerstellen("IxleTra11.exe")

            Dim batch As String = File.ReadAllText(updateordner & "copy.bat")
            Assert.Contains("Copy """ & Application.StartupPath & "\update\IxleTra11.exe"" """ & Application.StartupPath & "\IxleTra.exe""", batch)
            ' Quoted, so a folder with spaces starts; the empty "" is start's window title.
            Assert.Contains("start """" """ & Application.StartupPath & "\IxleTra.exe""", batch)
        Finally
            f.Dispose()
            If Directory.Exists(updateordner) Then Directory.Delete(updateordner, True)
        End Try
    End Sub

End Class
