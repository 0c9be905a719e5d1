Imports System.IO.Compression
Imports System.Net
Public Class UpdateTests
    ''' <summary>
    ''' Reaches the update window through Forms.upd rather than holding an instance of its own.
    ''' </summary>
    ReadOnly Property Window As upd
        Get
            Return Forms.upd
        End Get
    End Property

    ' An update file: VerInfo.sys (the version that it updates, the one that it brings) and a file.
    Function MakeUpdate(forCurrentVersion As Boolean) As String
        Dim started = Main ' VER is read when the main form loads.
        Dim forVersion = If(forCurrentVersion, VER, "0.9")
        Dim folder = Path.Combine(Path.GetTempPath(), "risklab-update")
        ' The folder is emptied each time so the archive holds only the two files written here.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Directory.CreateDirectory(folder)
        ' With forCurrentVersion False the file names 0.9, which is not VER, so the check should
        ' find no update in it.
        File.WriteAllText(Path.Combine(folder, "VerInfo.sys"), forVersion & vbCrLf & "9.9" & vbCrLf)
        File.WriteAllText(Path.Combine(folder, "risklab-update.txt"), "9.9")
        ' The archive is named upd<version>.rlu, the same pattern the HTTP test serves under
        ' /upd/.
        Dim rlu = Path.Combine(Path.GetTempPath(), "upd" & forVersion & ".rlu")
        ' File.Delete does nothing when the file is absent, and removing an old archive first
        ' keeps CreateFromDirectory from failing on a path that already exists.
        File.Delete(rlu)
        ZipFile.CreateFromDirectory(folder, rlu)
        Return rlu
    End Function

    Sub Check(source As String)
        ' Each check starts from a freshly chosen project, and the update window is opened from
        ' Main.Button17.
        ChooseNewProject("Обновления", "ООО Обновления")
        Click(Main.Button17)
        Assert.True(Window.Visible)
        Window.ComboBox1.Text = source
        Click(Window.Button3)
    End Sub

    ' Picks the file in the open-file dialog as a user does: its name typed, then Enter.
    Sub CheckFile(rlu As String)
        ' The open-file dialog holds this thread inside Check, so the typing runs on a second
        ' thread. It polls the open forms by title every 200 ms, then waits one more second before
        ' typing.
        Dim typing As New Threading.Thread(Sub()
                                               While Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Text = "Открытие файла обновления")
                                                   Threading.Thread.Sleep(200)
                                               End While
                                               Threading.Thread.Sleep(1000)
                                               ' xdotool sends real keystrokes, so the path goes to
                                               ' whichever window has focus at that moment.
                                               Process.Start("xdotool", "type --delay 20 " & rlu).WaitForExit()
                                               Process.Start("xdotool", "key Return").WaitForExit()
                                           End Sub)
        ' The thread is started before Check, which opens the dialog on this thread.
        typing.Start()
        Check("Файл")
    End Sub

    Function Lines() As String()
        Return Window.ListBox1.Items.Cast(Of String).ToArray()
    End Function

    Function UpdFiles() As String()
        ' Lists the upd folder under the working directory, where a found update waits until it is
        ' installed or dropped.
        Return Directory.GetFiles(Path.Combine(CurDir(), "upd"))
    End Function

    <Fact>
    Sub AFileForTheCurrentVersionIsReadyAndUpdateRunsTheUpdater()
        ' Checked twice: the second check replaces the update that the first one found.
        Dim rlu = MakeUpdate(True)
        CheckFile(rlu)
        CheckFile(rlu)
        ' Only four lines after two checks show that the second check cleared the list instead of
        ' adding to it.
        Assert.Equal({"Текущая версия ПО 1.0 ....", "Проверка файла обновления....", "Обнаружено обновление на версию 9.9 ......", "Обновление готово к установке...."}, Lines())
        Assert.True(Window.Button1.Enabled)
        Dim landed = Path.Combine(CurDir(), "risklab-update.txt")
        Try
            ' Button1 hands off to an updater, so the test polls for up to 20 seconds until upd is
            ' empty and the file has landed in the working folder.
            Click(Window.Button1)
            Dim waited = Stopwatch.StartNew()
            While (UpdFiles().Length > 0 OrElse Not File.Exists(landed)) AndAlso waited.Elapsed.TotalSeconds < 20
                Threading.Thread.Sleep(200)
            End While
            Assert.Equal("9.9", File.ReadAllText(landed))
            Assert.Empty(UpdFiles())
        Finally
            ' The installed file is removed even when an assertion fails, so later runs start
            ' without it.
            File.Delete(landed)
        End Try
    End Sub

    <Fact>
    Sub AFileForAnotherVersionHoldsNoUpdateAndIsRemoved()
        CheckFile(MakeUpdate(False))
        Assert.Equal("Файл не содержит обновлений.", Lines().Last())
        Assert.False(Window.Button1.Enabled)
        Assert.Empty(UpdFiles())
    End Sub

    <Fact>
    Sub TheInternetSourceDownloadsFromTheStarterAddressOrSaysItCannot()
        Dim bytes = File.ReadAllBytes(MakeUpdate(True))
        Dim listener As New HttpListener()
        ' The listener serves at the address read from the starter, so the update window downloads
        ' from this local server.
        listener.Prefixes.Add(ADR & "/")
        listener.Start()
        ' Each call answers one request: the archive path for VER gets the bytes and any other
        ' path gets a 404, so serve must run again before a second check.
        Dim serve = Sub()
                        listener.GetContextAsync().ContinueWith(Sub(t)
                                                                    If t.Result.Request.Url.AbsolutePath = "/upd/upd" & VER & ".rlu" Then t.Result.Response.OutputStream.Write(bytes, 0, bytes.Length) Else t.Result.Response.StatusCode = 404
                                                                    t.Result.Response.Close()
                                                                End Sub)
                    End Sub
        Try
            serve()
            Check("Интернет")
            ' Checked again while the update found first waits in upd.
            serve()
            Check("Интернет")
        Finally
            ' Once closed, the address no longer answers, and the final check relies on that for
            ' its no-access message.
            listener.Close()
        End Try
        Assert.Equal("Обновление готово к установке....", Lines().Last())
        ' Button2 closes the window and must also delete the update waiting in upd.
        Click(Window.Button2)
        Assert.Empty(UpdFiles())
        Assert.False(Window.Visible)
        ' Closed, nothing waits to be installed, and choosing a source checks nothing.
        Click(Main.Button17)
        Window.ComboBox1.Text = "Файл"
        Assert.False(Window.Button1.Enabled)
        Check("Интернет")
        Assert.Equal("Нет доступа к источнику обновления.....", Lines().Last())
    End Sub
End Class
