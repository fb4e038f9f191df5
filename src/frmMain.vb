' Builds a zip archive from files the user picks in this window, using SharpZipLib. Files are
' chosen one at a time into txtAddFile and added to lstFilePaths; a destination folder goes into
' txtSaveTo and a compression level into cboLevel. btnSave_Click copies every listed file into a
' TempZipFile subfolder of the destination, zips that subfolder's contents into a .zip named after
' the destination folder, then deletes the subfolder on success. The list box and the two text
' boxes are the state the handlers share.
Imports System.Text
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Partial Public Class frmMain
    Inherits Form
    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        openFileDialog1.Title = "Добавить файл"

        openFileDialog1.Filter = "Все файлы (*.*)|*.*"

        ' Clearing the name keeps the dialog from offering the previous pick again.
        openFileDialog1.FileName = ""

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
            Return
        Else
            Dim fName As String = openFileDialog1.FileName

            If fName = "" Then
                Return
            End If

            ' Only a path that exists on disk reaches txtAddFile, which btnAddFile_Click then adds
            ' to the list.
            If File.Exists(fName) Then
                txtAddFile.Text = fName
            End If
        End If
    End Sub
    Private Sub btnAddFile_Click(sender As Object, e As EventArgs) Handles btnAddFile.Click
        Dim i As Integer

        If txtAddFile.Text = String.Empty Then
            MessageBox.Show("Нажмите кнопку Обзор, чтобы выбрать нужный файл.", "Выберите файл")
            Return
        End If

        For i = 0 To lstFilePaths.Items.Count - 1

            ' The comparison is exact and case-sensitive, so the same path typed with different
            ' letter case counts as a new entry.
            If lstFilePaths.Items(i).ToString() = txtAddFile.Text Then
                MessageBox.Show("Этот файл уже добавлен.", "Файл уже добавлен")
                Return
            End If
        Next

        If txtAddFile.Text <> String.Empty Then
            lstFilePaths.Items.Add(txtAddFile.Text)
        End If

        txtAddFile.Text = String.Empty
        txtAddFile.Focus()
    End Sub
    Private Sub btnRemoveFile_Click(sender As Object, e As EventArgs) Handles btnRemoveFile.Click

        Try
            ' Any error raised here is shown to the user instead of being thrown on.
            lstFilePaths.Items.Remove(lstFilePaths.SelectedItem)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Ошибка")
        End Try
    End Sub

    Private Sub btnSaveBrowse_Click(sender As Object, e As EventArgs) Handles btnSaveBrowse.Click
        ' The field is cleared first, so cancelling the dialog leaves it empty and btnSave_Click
        ' refuses to run.
        txtSaveTo.Text = String.Empty
        Dim dr As DialogResult = folderBrowserDialog1.ShowDialog()


        If dr = System.Windows.Forms.DialogResult.OK Then
            txtSaveTo.Text = folderBrowserDialog1.SelectedPath
        End If
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If lstFilePaths.Items.Count < 1 Then
            MessageBox.Show("Не выбраны файлы для архивации.", "Нет файлов")
            Return
        End If
        If txtSaveTo.Text = String.Empty Then
            MessageBox.Show("Не указан путь для сохранения.", "Некуда сохранить")
            Return
        End If
        lblUpdate.Visible = True
        lblUpdate.Refresh()

        ' The archive takes the name of the last folder in the path: for C:\Work\Docs the segments
        ' end in Docs, giving C:\Work\Docs\Docs.zip.
        Dim pathSegments As String() = txtSaveTo.Text.Split("\/".ToCharArray())
        Dim archiveName As String = pathSegments(pathSegments.Length - 1)

        Dim archive As New FileInfo(txtSaveTo.Text & "\" & archiveName & ".zip")
        ' An existing archive is never overwritten; the user must choose another folder.
        If archive.Exists Then
            Try
                Dim sb As New StringBuilder()
                sb.Append("Файл " & archiveName & " уже существует. ")
                sb.Append("Вы должны переименовать файл в поле сохранения.")
                lblUpdate.Visible = False
                MessageBox.Show(sb.ToString(), "Существующее имя файла")
                txtSaveTo.Text = String.Empty
                txtSaveTo.Focus()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Ошибка")
            End Try
        Else

            archive = Nothing

            Dim tempFolder As String
            ' The temporary folder lives inside the destination folder.
            If Not System.IO.Directory.Exists(txtSaveTo.Text & "\TempZipFile\") Then
                System.IO.Directory.CreateDirectory(txtSaveTo.Text & "\TempZipFile\")
            End If
            tempFolder = txtSaveTo.Text & "\TempZipFile\"


            For x As Integer = 0 To lstFilePaths.Items.Count - 1
                Dim newFile As String = lstFilePaths.Items(x).ToString()
                Dim fi As New FileInfo(newFile)

                ' Listed files that no longer exist are skipped without a message.
                If fi.Exists Then
                    Try
                        ' Copies keep only the file name, so two listed files with the same name
                        ' from different folders end up as one, the later replacing the earlier.
                        fi.CopyTo(tempFolder & fi.Name, True)
                    Catch ex As Exception
                        ' On a failed copy the whole temporary folder is removed before returning.
                        System.IO.Directory.Delete(tempFolder, True)
                        lblUpdate.Visible = False
                        MessageBox.Show("Не могу скопировать файлы во временную папку.", "Ошибка")
                        Return
                    End Try
                End If
                fi = Nothing
            Next

            Try
                lblUpdate.Visible = True
                lblUpdate.Refresh()

                ' Everything in the temporary folder is zipped, including files already there
                ' before this run.
                Dim filesToZip As String() = System.IO.Directory.GetFiles(tempFolder)

                Using outputStream As New ZipOutputStream(File.Create(txtSaveTo.Text & "\" & archiveName & ".zip"))

                ' cboLevel lists levels 0 to 9 in order, so the selected index is used directly as
                ' the compression level.
                outputStream.SetLevel(Me.cboLevel.SelectedIndex)

                ' In Visual Basic the bound is the upper index, so this buffer holds 4097 bytes.
                Dim buffer As Byte() = New Byte(4096) {}

                For Each file As String In filesToZip
                    Dim entry As New ZipEntry(Path.GetFileName(file))

                    ' Each entry is stamped with the time the archive is made, not the source
                    ' file's own time.
                    entry.DateTime = DateTime.Now

                    outputStream.PutNextEntry(entry)

                    Using fs As FileStream = System.IO.File.OpenRead(file)

                    ' Starting at 1 makes the loop run at least once; the last pass reads 0 bytes
                    ' and writes nothing.
                    Dim sourceBytes As Integer = 1
                    Do While sourceBytes > 0
                        sourceBytes = fs.Read(buffer, 0, buffer.Length)

                        outputStream.Write(buffer, 0, sourceBytes)
                    Loop

                    End Using
                Next
                ' Finish writes the archive's closing directory before the stream is disposed.
                outputStream.Finish()
                End Using

                lblUpdate.Visible = False

                ' The message shows the destination folder, not the full .zip path.
                MessageBox.Show("Архив " & txtSaveTo.Text & " успешно создан.")

                lstFilePaths.Items.Clear()
                txtSaveTo.Text = String.Empty
                txtAddFile.Text = String.Empty

                ' The temporary folder is deleted only after the archive is complete.
                System.IO.Directory.Delete(tempFolder, True)

            Catch ex As Exception
                lblUpdate.Visible = False
                MessageBox.Show(ex.Message, "Ошибка при архивации")
            End Try
        End If
    End Sub

    Public Sub FrmMainLoad(ByVal sender As Object, ByVal e As EventArgs)
        ' This stream only receives a level and is closed at the end; the archive in btnSave_Click
        ' reads cboLevel itself.
        Dim levelStream As New ZipOutputStream(New MemoryStream())

        cboLevel.Items.Add("0 - Без сжатия")
        cboLevel.Items.Add("1 - Очень слабое")
        cboLevel.Items.Add("2 - Слабое")
        cboLevel.Items.Add("3 - Умеренное")
        cboLevel.Items.Add("4 - Среднее")
        cboLevel.Items.Add("5 - Нормальное")
        cboLevel.Items.Add("6 - Хорошее")
        cboLevel.Items.Add("7 - Очень хорошее")
        cboLevel.Items.Add("8 - Отличное")
        cboLevel.Items.Add("9 - Максимальное")

        ' Here index n maps to level n - 1, unlike btnSave_Click, which uses the index as the
        ' level.
        Select Case cboLevel.SelectedIndex
            Case 1
                levelStream.SetLevel(0)
            Case 2
                levelStream.SetLevel(1)
            Case 3
                levelStream.SetLevel(2)
            Case 4
                levelStream.SetLevel(3)
            Case 5
                levelStream.SetLevel(4)
            Case 6
                levelStream.SetLevel(5)
            Case 7
                levelStream.SetLevel(6)
            Case 8
                levelStream.SetLevel(7)
            Case 9
                levelStream.SetLevel(8)
            Case 10
                levelStream.SetLevel(9)
        End Select
        levelStream.Close()
    End Sub

    Public Sub btnAbout_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Show returns at once, leaving the main window usable while About is open.
        About.Show()
    End Sub
End Class
