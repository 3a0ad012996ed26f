''' <summary>
''' Runs the update check against a local Python stub that serves version.txt from a temporary
''' folder. The default web proxy is pointed at the stub so the check's request reaches it. Each
''' case rewrites or deletes the file, posts the menu item, because its answers are modal message
''' boxes, and reads each message box through AnswerMessage.
''' </summary>
Public Class UpdateTests
    <Fact>
    Public Sub UpdateCheckTellsNewerSameOrError()
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Dim port = 18931
        Dim info = FileVersionInfo.GetVersionInfo(GetType(Global.mss1.Form1).Assembly.Location)
        Dim packed = info.FileMajorPart * 1000 + info.FileMinorPart * 100 + info.FileBuildPart * 10 + info.FilePrivatePart
        Dim versionFile = IO.Path.Combine(folder, "version.txt")
        ' The stub is found by a path relative to the test's output folder.
        Dim stub = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/site.py")
        Using site = Process.Start("python3", String.Format("""{0}"" {1} ""{2}""", stub, port, folder))
            Try
                Threading.Thread.Sleep(1000)
                ' Requests that use the default proxy go to the stub, whatever host they name.
                Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", port)
                Using app As New Program()
                    ' A number one higher is reported as a newer version, and the user is then
                    ' asked about the download site; the answer here is No.
                    IO.File.WriteAllText(versionFile, CStr(packed + 1))
                    app.Post(AddressOf app.Form1.最新版のチェックNToolStripMenuItem.PerformClick)
                    Assert.Equal("最新版「ver," & (packed + 1) & "」があります", app.AnswerMessage(DialogResult.OK))
                    Assert.Equal("ダウンロードサイトを開きますか？", app.AnswerMessage(DialogResult.No))

                    IO.File.WriteAllText(versionFile, CStr(packed))
                    app.Post(AddressOf app.Form1.最新版のチェックNToolStripMenuItem.PerformClick)
                    Assert.Equal("最新版です", app.AnswerMessage(DialogResult.OK))

                    ' A number lower than the program's own gets the error message, not the
                    ' up-to-date one.
                    IO.File.WriteAllText(versionFile, CStr(packed - 1))
                    app.Post(AddressOf app.Form1.最新版のチェックNToolStripMenuItem.PerformClick)
                    Assert.StartsWith("エラーが発生しました。", app.AnswerMessage(DialogResult.OK))

                    ' A reply that is not a bare number, and a missing file (an error status).
                    IO.File.WriteAllText(versionFile, "ver," & (packed + 1))
                    app.Post(AddressOf app.Form1.最新版のチェックNToolStripMenuItem.PerformClick)
                    Assert.StartsWith("エラーが発生しました。", app.AnswerMessage(DialogResult.OK))

                    IO.File.Delete(versionFile)
                    app.Post(AddressOf app.Form1.最新版のチェックNToolStripMenuItem.PerformClick)
                    Assert.StartsWith("エラーが発生しました。", app.AnswerMessage(DialogResult.OK))
                End Using
            Finally
                site.Kill()
            End Try
        End Using
    End Sub
End Class
