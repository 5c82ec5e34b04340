''' <summary>
''' Checks frmTesting on a UI thread: pressing Button1 runs a shell script named java in the mod
''' folder under application data, and the script's printed arguments, working folder and JAVA_HOME
''' show up in the form's log box. The other tests give ReplaceBinaryText small files in a fresh
''' temporary folder. They check that every match is replaced, and that an existing output file
''' makes it throw and is left untouched.
''' </summary>
Public Class TestingTests

    <Fact>
    Public Sub Button1RunsApktoolThroughTheJavaInTheModFolder()
        Dim appData = Microsoft.VisualBasic.FileIO.SpecialDirectories.CurrentUserApplicationData
        Dim modFolder = Path.Combine(appData, "bbm_mods")
        Dim java = Path.Combine(modFolder, "jdk1.7.0", "bin", "java")
        Directory.CreateDirectory(Path.GetDirectoryName(java))
        ' It first writes more to standard error than a pipe holds, which must not hang the form.
        File.WriteAllText(java, "#!/bin/sh" & vbLf & "head -c 300000 /dev/zero >&2" & vbLf & "printf '%s\n' ""args: $*"" ""dir: $PWD"" ""home: $JAVA_HOME""" & vbLf)
        ' Without the execute bit the form could not start the script.
        Process.Start("chmod", "+x """ & java & """").WaitForExit()
        Try
            Dim logs As String = Nothing
            UiThread.Run(Sub()
                             Using form As New frmTesting
                                 form.Show()
                                 form.Button1.PerformClick()
                                 logs = form.txtLogs.Text
                             End Using
                         End Sub)
            ' The script echoes its arguments, so this shows the form calls apktool.jar with if
            ' framework-res.apk.
            Assert.Contains("args: -jar " & Path.Combine(modFolder, "apktool.jar") & " if framework-res.apk", logs)
            Assert.Contains("dir: " & modFolder, logs)
            ' JAVA_HOME is set as the program spells it, with backslashes.
            Assert.Contains("home: " & appData & "\bbm_mods\jdk1.7.0", logs)
            ' The log must end with Completed., so nothing from the script comes after it.
            Assert.EndsWith("Completed.", logs)
        Finally
            ' Removes the whole bbm_mods folder, including the jdk1.7.0 tree created above.
            Directory.Delete(modFolder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ReplaceBinaryTextReplacesEveryOccurrenceIntoANewFile()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Try
            File.WriteAllText(Path.Combine(folder, "in.smali"), "const-string v0, ""ads""" & vbLf & "invoke ads.show")
            frmTesting.ReplaceBinaryText(Path.Combine(folder, "in.smali"), Path.Combine(folder, "out.smali"), "ads", "xyz")
            ' Both occurrences of ads are replaced, in the string and in the call.
            Assert.Equal("const-string v0, ""xyz""" & vbLf & "invoke xyz.show", File.ReadAllText(Path.Combine(folder, "out.smali")))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ReplaceBinaryTextRefusesAnExistingOutputFileAndLeavesIt()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Try
            File.WriteAllText(Path.Combine(folder, "in.txt"), "old text")
            File.WriteAllText(Path.Combine(folder, "out.txt"), "kept")
            Assert.Throws(Of IOException)(Sub() frmTesting.ReplaceBinaryText(Path.Combine(folder, "in.txt"), Path.Combine(folder, "out.txt"), "old", "new"))
            ' The call fails before anything is written to out.txt.
            Assert.Equal("kept", File.ReadAllText(Path.Combine(folder, "out.txt")))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
