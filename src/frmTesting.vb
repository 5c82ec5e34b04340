Imports System.IO

Public Class frmTesting

    Private Function ReplaceBytes(ByVal filePath As String, ByVal findThis As Byte(), ByVal replaceWith As Byte(), ByVal outputPath As String) As Boolean
        Try
            Dim inputFile As Byte() = System.IO.File.ReadAllBytes(filePath)
            Dim count As Integer = findThis.Length
            ' Last start index where the whole pattern still fits. With a 100-byte file and a
            ' 4-byte pattern it is 96. A shorter file skips the loop and is written unchanged.
            Dim stop_val As Integer = inputFile.Length - count
            count -= 1
            Dim j As Integer
            For i As Integer = 0 To stop_val
                For j = 0 To count
                    If findThis(j) <> inputFile(i + j) Then Exit For
                Next
                ' Without an Exit For, j ends at count + 1, so a value above count means every
                ' byte matched. For a 3-byte pattern, count is 2 and a full match leaves j at 3.
                If j > count Then
                    For j = 0 To count
                        ' replaceWith must be at least as long as findThis. Extra bytes are
                        ' ignored, and a shorter array throws, so nothing is written.
                        inputFile(i + j) = replaceWith(j)
                    Next
                    ' This, plus the loop's own step, moves past the replaced bytes so matches
                    ' never overlap. A match at 10 of length 3 resumes at 13.
                    i += j - 1
                End If
            Next
            System.IO.File.WriteAllBytes(outputPath, inputFile)
            Return True
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the contents of a file and replaces and text or other data then saves to a new file.
    ''' </summary>
    ''' <param name="inputFileName">File to be read.</param>
    ''' <param name="outputFileName">Filename for the new replacement file.(Must be unique)</param>
    ''' <param name="find">Text to be found.(Must be string data type)</param>
    ''' <param name="replace">New Text. (Must Be String Data type)</param>
    ''' <remarks>Note: Must be a binary or text file not supported with documents or programs.</remarks>
    Public Shared Sub ReplaceBinaryText(ByVal inputFileName As String, ByVal outputFileName As String, ByVal find As String, ByVal replace As String)
        ' Reads File
        Dim data As Byte() = Nothing
        Using fs As New FileStream(inputFileName, FileMode.Open, FileAccess.Read, FileShare.Read)
            Using reader As New BinaryReader(fs)
                data = reader.ReadBytes(CInt(fs.Length))
            End Using
        End Using
        ' Converts to a string then replaces & converts back.
        Dim newText As String = System.Text.Encoding.UTF8.GetString(data).Replace(find, replace)
        ' Saves new array to new file name
        Using fs As New FileStream(outputFileName, FileMode.CreateNew)
            ' CreateNew above throws if the output file already exists.
            Using writer As New BinaryWriter(fs)
                ' Bytes that are not valid UTF-8 do not survive this round trip, so the output can
                ' differ even with no match.
                data = System.Text.Encoding.UTF8.GetBytes(newText)
                writer.Write(data)
            End Using
        End Using
    End Sub
    Public Sub SetSystemEnvironmentVar()

    End Sub
    Private Declare Function SetEnvironmentVariable Lib "kernel32" Alias "SetEnvironmentVariableA" (ByVal lpName As String, ByVal lpValue As String) As Long
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim working_dir As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\bbm_mods"
        ' This must be set before RunThisJava starts the tool, which inherits this process's
        ' environment.
        Call SetEnvironmentVariable("JAVA_HOME", working_dir + "\jdk1.7.0")
        Call RunThisJava(working_dir + "\apktool.jar", "if framework-res.apk", "apktool")

    End Sub
    ''' <summary>
    ''' ToolName labels the error message. The process always runs in the bbm_mods folder.
    ''' </summary>
    Private Function RunThisJava(ByVal PathToProgram As String, ByVal Arguments As String, ByVal ToolName As String) As Boolean
        Dim working_dir As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\bbm_mods"
        Try
            txtLogs.Text &= vbCrLf
            Dim javaArguments As String = "-jar """ & Path.GetFullPath(PathToProgram) & """ " & Arguments

            Dim processJava As New Process
            Dim outputLine As String

            ' -- Hide Window or Not
            processJava.StartInfo.UseShellExecute = False
            processJava.StartInfo.RedirectStandardOutput = True
            processJava.StartInfo.RedirectStandardError = True
            processJava.StartInfo.WorkingDirectory = working_dir
            processJava.StartInfo.FileName = Environment.GetEnvironmentVariable("JAVA_HOME") & "\bin\java"
            processJava.StartInfo.Arguments = javaArguments

            ' -- No Window
            processJava.StartInfo.CreateNoWindow = True
            ' -- Run the java file.
            processJava.Start()
            ' -- Drain standard error in the background so a full pipe can't block the tool.
            processJava.BeginErrorReadLine()

            ' -- Get Output
            While Not processJava.StandardOutput.EndOfStream
                outputLine = processJava.StandardOutput.ReadLine()
                If Not String.IsNullOrEmpty(outputLine) Then
                    ' -- Output the Text
                End If
                ' Empty lines still add a line break to the log.
                txtLogs.Text &= outputLine & vbCrLf
                Application.DoEvents() ' allow for other events... example, don't lock the app.
            End While
            ' -- Let the error reader finish, then release the process.
            processJava.WaitForExit()
            processJava.Dispose()

            txtLogs.Text &= "Completed."
            ' -- Everything worked
            Return True

        Catch myError As Exception

            ' -- Error or Exception was thrown
            MsgBox(ToolName & ": " & myError.Message, MsgBoxStyle.Critical)
            Return False
        End Try

    End Function
End Class
