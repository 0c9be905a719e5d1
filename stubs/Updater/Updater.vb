' A stand-in for the maker's separate updater, which can't be had. RiskLab starts Updater.exe from
' its working folder and ends; this puts the files of the unpacked update from upd\ there into the
' program's folder (not VerInfo.sys, not the archive) and empties upd\.
Module Updater
    Sub Main()
        Dim source = Path.Combine(Environment.CurrentDirectory, "upd")
        Dim target = AppDomain.CurrentDomain.BaseDirectory
        For Each file In Directory.GetFiles(source)
            Dim name = Path.GetFileName(file)
            If name = "VerInfo.sys" OrElse Path.GetExtension(name) = ".zip" Then
                IO.File.Delete(file)
            Else
                ' A file in use stays readable by its process when it is deleted and replaced.
                Dim dest = Path.Combine(target, name)
                If IO.File.Exists(dest) Then IO.File.Delete(dest)
                IO.File.Move(file, dest)
            End If
        Next
    End Sub
End Module
