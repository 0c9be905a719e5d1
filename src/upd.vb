Imports System.Net
Imports System.Net.Sockets
Imports System.IO
Imports System.IO.Compression
Public Class upd
    Public ADR
    Public UN
    Public UP
    Public VER
    Dim ftpTcpClient As TcpClient
    Public ResponseStream As NetworkStream
    Public ReturnNameMessage As String
    Public ReturnPwdMessage As String
    ''' <summary>
    ''' Button3 checks an update from the chosen source. It empties upd, places the package there as
    ''' a zip and extracts it, then reads VerInfo.sys, whose first line is the version the update
    ''' starts from and whose second is the version it leads to. Button1 is enabled only when that
    ''' first line equals MainModule.VER.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ListBox1.Items.Clear()
        ListBox1.Items.Add("Текущая версия ПО " + MainModule.VER.ToString + " ....")
        Dim zipName
        Dim fromVersion As String
        Dim toVersion As String

        If ComboBox1.Text = "Файл" Then
            OpenFileDialog1.Filter = "Обновления RiskLab|*.rlu"
            OpenFileDialog1.InitialDirectory = "C:\"
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Title = "Открытие файла обновления"

            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen file replaces an update found before: its files leave upd, and Обновить
                ' waits for this check.
                Button1.Enabled = False
                For Each filetoDeleting As String In Directory.GetFiles(CurDir() + "\upd", "*.*", SearchOption.TopDirectoryOnly)
                    File.Delete(filetoDeleting)
                Next
                ListBox1.Items.Add("Проверка файла обновления....")
                My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, CurDir() + "\upd\" + OpenFileDialog1.SafeFileName, True)
                ' Drops the last four characters, the ".rlu" extension, so "patch.rlu" becomes
                ' "patch.zip".
                zipName = Mid(OpenFileDialog1.SafeFileName, 1, OpenFileDialog1.SafeFileName.Length - 4) + ".zip"
                My.Computer.FileSystem.RenameFile(CurDir() + "\upd\" + OpenFileDialog1.SafeFileName, zipName)
                ' ExtractToDirectory throws if an extracted file already exists, so upd must be
                ' emptied before each check.
                ZipFile.ExtractToDirectory(CurDir() + "\upd\" + zipName, CurDir() + "\upd\")
                ' File number 1 is opened and closed here, so LineInput reads the two version
                ' lines in order.
                FileOpen(1, CurDir() + "\upd\VerInfo.sys", OpenMode.Input)
                fromVersion = LineInput(1)
                toVersion = LineInput(1)
                FileClose(1)

                ' The versions are compared as exact strings, so "1.2" and "1.20" do not match.
                If MainModule.VER.ToString = fromVersion Then
                    ListBox1.Items.Add("Обнаружено обновление на версию " + toVersion + " ......")
                    ListBox1.Items.Add("Обновление готово к установке....")
                    Button1.Enabled = True
                ElseIf MainModule.VER.ToString <> fromVersion Then
                    ListBox1.Items.Add("Файл не содержит обновлений.")
                    Button1.Enabled = False
                    ' After a mismatch, the package and its extracted files are removed so that
                    ' nothing unsuitable waits in upd for Button1.
                    Dim filetoDelete As String() = Directory.GetFiles(CurDir() + "\upd", "*.*", SearchOption.TopDirectoryOnly)
                    For Each filetoDeleting As String In filetoDelete
                        File.Delete(filetoDeleting)
                    Next
                End If
            End If
        ElseIf ComboBox1.Text = "Интернет" Then
            Try
                ' As with a file, the download replaces an update found before.
                Button1.Enabled = False
                For Each filetoDeleting As String In Directory.GetFiles(CurDir() + "\upd", "*.*", SearchOption.TopDirectoryOnly)
                    File.Delete(filetoDeleting)
                Next
                ' A WebProxy built with no address sends the request directly. It does not go
                ' through a system proxy.
                Dim Client As WebClient = New WebClient()
                Client.Proxy = New System.Net.WebProxy()
                With Client
                    .Credentials = New NetworkCredential() With {.UserName = MainModule.UN.ToString(), .Password = MainModule.UP.ToString}
                    ' The server path is built from the current version. For example, VER 5
                    ' fetches ADR + "/upd/upd5.rlu", so only an update starting from this exact
                    ' version is looked for, and a missing file raises the WebException caught
                    ' below.
                    .DownloadFile(MainModule.ADR.ToString + "/upd/upd" + MainModule.VER.ToString + ".rlu", CurDir() + "\upd\upd" + MainModule.VER.ToString + ".rlu")
                End With
                ListBox1.Items.Add("Проверка файла обновления....")
                ' RenameFile takes only the new name, so the file stays in upd as update.zip.
                My.Computer.FileSystem.RenameFile(CurDir() + "\upd\upd" + MainModule.VER.ToString + ".rlu", "update.zip")
                ZipFile.ExtractToDirectory(CurDir() + "\upd\update.zip", CurDir() + "\upd\")
                FileOpen(1, CurDir() + "\upd\VerInfo.sys", OpenMode.Input)
                fromVersion = LineInput(1)
                toVersion = LineInput(1)
                FileClose(1)

                If MainModule.VER.ToString = fromVersion Then
                    ListBox1.Items.Add("Обнаружено обновление на версию " + toVersion + " ......")
                    ListBox1.Items.Add("Обновление готово к установке....")
                    Button1.Enabled = True
                ElseIf MainModule.VER.ToString <> fromVersion Then
                    ListBox1.Items.Add("Файл не содержит обновлений.")
                    Button1.Enabled = False
                    Dim filetoDelete As String() = Directory.GetFiles(CurDir() + "\upd", "*.*", SearchOption.TopDirectoryOnly)
                    For Each filetoDeleting As String In filetoDelete
                        File.Delete(filetoDeleting)
                    Next
                End If
            Catch ex As WebException
                ' Only WebException is caught here. Errors from extracting the zip or reading
                ' VerInfo.sys leave this handler.
                ListBox1.Items.Add("Нет доступа к источнику обновления.....")
            End Try

        End If

    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        Try
            If My.Computer.Network.Ping("www.google.com") Then
                Label4.ForeColor = Color.Green
                Label4.Text = "Connected"
                ComboBox1.Items.Clear()
                ComboBox1.Items.Add("Файл")
                ComboBox1.Items.Add("Интернет")
            Else
                ' No answer counts as no connection, as a failed ping does below.
                Throw New NetworkInformation.PingException("Not connected")
            End If
        Catch ex As Exception
            ' Any exception lands here, whether a failed ping or the PingException thrown above.
            Label4.ForeColor = Color.Red
            Label4.Text = "Not connected"
            ComboBox1.Items.Clear()
            ComboBox1.Items.Add("Файл")
        End Try
    End Sub

    ''' <summary>
    ''' Button3 becomes usable once either source is chosen. Nothing in this handler disables it
    ''' again.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox1.TextChanged
        If ComboBox1.Text = "Файл" Or ComboBox1.Text = "Интернет" Then
            Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Updater.exe is started relative to the current directory, and then the program is ended,
    ''' leaving the checked files in upd.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Process.Start("Updater.exe")
        MainModule.Prog_end()
    End Sub

    ''' <summary>
    ''' Button2 discards any prepared update. It hides the form rather than closing it, so the list
    ''' and source choice remain for the next time the form is shown.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim filetoDelete As String() = Directory.GetFiles(CurDir() + "\upd", "*.*", SearchOption.TopDirectoryOnly)
        For Each filetoDeleting As String In filetoDelete
            File.Delete(filetoDeleting)
        Next
        ' Nothing is left in upd to install.
        Button1.Enabled = False
        Me.Hide()
    End Sub
End Class
