<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    ''' <summary>
    ''' Designer variable used to keep track of non-visual components.
    ''' </summary>
    Private components As System.ComponentModel.IContainer = Nothing

    ''' <summary>
    ''' Disposes resources used by the form.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Private btnAbout As Windows.Forms.Button
    Private lblLevel As Windows.Forms.Label

    ''' <summary>
    ''' This method is required for Windows Forms designer support.
    ''' Do not change the method contents inside the source code editor. The Forms designer might
    ''' not be able to load this method if it was changed manually.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnSaveBrowse = New System.Windows.Forms.Button()
        Me.lblUpdate = New System.Windows.Forms.Label()
        Me.txtSaveTo = New System.Windows.Forms.TextBox()
        Me.lblSaveTo = New System.Windows.Forms.Label()
        Me.folderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lstFilePaths = New System.Windows.Forms.ListBox()
        Me.btnRemoveFile = New System.Windows.Forms.Button()
        Me.btnAddFile = New System.Windows.Forms.Button()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtAddFile = New System.Windows.Forms.TextBox()
        Me.lblAddFile = New System.Windows.Forms.Label()
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.grpAddFiles = New System.Windows.Forms.GroupBox()
        Me.grpSaveArchive = New System.Windows.Forms.GroupBox()
        Me.grpSettings = New System.Windows.Forms.GroupBox()
        Me.cboLevel = New System.Windows.Forms.ComboBox()
        Me.lblLevel = New System.Windows.Forms.Label()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.grpAddFiles.SuspendLayout()
        Me.grpSaveArchive.SuspendLayout()
        Me.grpSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(84, 39)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(87, 23)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Архивировать"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnSaveBrowse
        '
        Me.btnSaveBrowse.Location = New System.Drawing.Point(229, 39)
        Me.btnSaveBrowse.Name = "btnSaveBrowse"
        Me.btnSaveBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveBrowse.TabIndex = 5
        Me.btnSaveBrowse.Text = "Обзор..."
        Me.btnSaveBrowse.UseVisualStyleBackColor = True
        '
        'lblUpdate
        '
        Me.lblUpdate.AutoSize = True
        Me.lblUpdate.Location = New System.Drawing.Point(298, 255)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(266, 13)
        Me.lblUpdate.TabIndex = 7
        Me.lblUpdate.Text = "Идёт процесс архивации, пожалуйста подождите..."
        Me.lblUpdate.Visible = False
        '
        'txtSaveTo
        '
        Me.txtSaveTo.Location = New System.Drawing.Point(84, 13)
        Me.txtSaveTo.Name = "txtSaveTo"
        Me.txtSaveTo.Size = New System.Drawing.Size(220, 20)
        Me.txtSaveTo.TabIndex = 4
        '
        'lblSaveTo
        '
        Me.lblSaveTo.AutoSize = True
        Me.lblSaveTo.Location = New System.Drawing.Point(6, 16)
        Me.lblSaveTo.Name = "lblSaveTo"
        Me.lblSaveTo.Size = New System.Drawing.Size(72, 13)
        Me.lblSaveTo.TabIndex = 3
        Me.lblSaveTo.Text = "Сохранить в:"
        '
        'lstFilePaths
        '
        Me.lstFilePaths.FormattingEnabled = True
        Me.lstFilePaths.Location = New System.Drawing.Point(16, 86)
        Me.lstFilePaths.Name = "lstFilePaths"
        Me.lstFilePaths.Size = New System.Drawing.Size(678, 147)
        Me.lstFilePaths.TabIndex = 5
        '
        'btnRemoveFile
        '
        Me.btnRemoveFile.Location = New System.Drawing.Point(182, 39)
        Me.btnRemoveFile.Name = "btnRemoveFile"
        Me.btnRemoveFile.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveFile.TabIndex = 4
        Me.btnRemoveFile.Text = "Удалить"
        Me.btnRemoveFile.UseVisualStyleBackColor = True
        '
        'btnAddFile
        '
        Me.btnAddFile.Location = New System.Drawing.Point(101, 39)
        Me.btnAddFile.Name = "btnAddFile"
        Me.btnAddFile.Size = New System.Drawing.Size(75, 23)
        Me.btnAddFile.TabIndex = 3
        Me.btnAddFile.Text = "Добавить"
        Me.btnAddFile.UseVisualStyleBackColor = True
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(263, 39)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "Обзор..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtAddFile
        '
        Me.txtAddFile.Location = New System.Drawing.Point(101, 13)
        Me.txtAddFile.Name = "txtAddFile"
        Me.txtAddFile.Size = New System.Drawing.Size(237, 20)
        Me.txtAddFile.TabIndex = 1
        '
        'lblAddFile
        '
        Me.lblAddFile.AutoSize = True
        Me.lblAddFile.Location = New System.Drawing.Point(6, 16)
        Me.lblAddFile.Name = "lblAddFile"
        Me.lblAddFile.Size = New System.Drawing.Size(89, 13)
        Me.lblAddFile.TabIndex = 0
        Me.lblAddFile.Text = "Добавить файл:"
        '
        'openFileDialog1
        '
        Me.openFileDialog1.FileName = "openFileDialog1"
        '
        'grpAddFiles
        '
        Me.grpAddFiles.Controls.Add(Me.lblAddFile)
        Me.grpAddFiles.Controls.Add(Me.txtAddFile)
        Me.grpAddFiles.Controls.Add(Me.btnRemoveFile)
        Me.grpAddFiles.Controls.Add(Me.btnBrowse)
        Me.grpAddFiles.Controls.Add(Me.btnAddFile)
        Me.grpAddFiles.Location = New System.Drawing.Point(16, 12)
        Me.grpAddFiles.Name = "grpAddFiles"
        Me.grpAddFiles.Size = New System.Drawing.Size(347, 68)
        Me.grpAddFiles.TabIndex = 8
        Me.grpAddFiles.TabStop = False
        Me.grpAddFiles.Text = "Добавление файлов в архив"
        '
        'grpSaveArchive
        '
        Me.grpSaveArchive.Controls.Add(Me.lblSaveTo)
        Me.grpSaveArchive.Controls.Add(Me.txtSaveTo)
        Me.grpSaveArchive.Controls.Add(Me.btnSaveBrowse)
        Me.grpSaveArchive.Controls.Add(Me.btnSave)
        Me.grpSaveArchive.Location = New System.Drawing.Point(384, 12)
        Me.grpSaveArchive.Name = "grpSaveArchive"
        Me.grpSaveArchive.Size = New System.Drawing.Size(310, 68)
        Me.grpSaveArchive.TabIndex = 9
        Me.grpSaveArchive.TabStop = False
        Me.grpSaveArchive.Text = "Сохранение архива"
        '
        'grpSettings
        '
        Me.grpSettings.Controls.Add(Me.cboLevel)
        Me.grpSettings.Controls.Add(Me.lblLevel)
        Me.grpSettings.Location = New System.Drawing.Point(16, 239)
        Me.grpSettings.Name = "grpSettings"
        Me.grpSettings.Size = New System.Drawing.Size(242, 45)
        Me.grpSettings.TabIndex = 10
        Me.grpSettings.TabStop = False
        Me.grpSettings.Text = "Настройки"
        '
        'cboLevel
        '
        Me.cboLevel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboLevel.Location = New System.Drawing.Point(105, 13)
        Me.cboLevel.MaxDropDownItems = 10
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(131, 21)
        Me.cboLevel.TabIndex = 1
        Me.cboLevel.Text = "5 - Нормальное"
        '
        'lblLevel
        '
        Me.lblLevel.Location = New System.Drawing.Point(6, 16)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(93, 15)
        Me.lblLevel.TabIndex = 0
        Me.lblLevel.Text = "Степень сжатия:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnAbout
        '
        Me.btnAbout.Location = New System.Drawing.Point(607, 252)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(87, 23)
        Me.btnAbout.TabIndex = 11
        Me.btnAbout.Text = "О программе"
        Me.btnAbout.UseVisualStyleBackColor = True
        AddHandler Me.btnAbout.Click, AddressOf Me.btnAbout_Click
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 291)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.grpSettings)
        Me.Controls.Add(Me.grpSaveArchive)
        Me.Controls.Add(Me.grpAddFiles)
        Me.Controls.Add(Me.lblUpdate)
        Me.Controls.Add(Me.lstFilePaths)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Simple Zipper by BrinoLor"
        AddHandler Me.Load, AddressOf Me.FrmMainLoad
        Me.grpAddFiles.ResumeLayout(False)
        Me.grpAddFiles.PerformLayout()
        Me.grpSaveArchive.ResumeLayout(False)
        Me.grpSaveArchive.PerformLayout()
        Me.grpSettings.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnSave As System.Windows.Forms.Button
    Private WithEvents btnSaveBrowse As System.Windows.Forms.Button
    Private WithEvents lblUpdate As System.Windows.Forms.Label
    Private WithEvents txtSaveTo As System.Windows.Forms.TextBox
    Private WithEvents lblSaveTo As System.Windows.Forms.Label
    Private WithEvents folderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Private WithEvents lstFilePaths As System.Windows.Forms.ListBox
    Private WithEvents btnRemoveFile As System.Windows.Forms.Button
    Private WithEvents btnAddFile As System.Windows.Forms.Button
    Private WithEvents btnBrowse As System.Windows.Forms.Button
    Private WithEvents txtAddFile As System.Windows.Forms.TextBox
    Private WithEvents lblAddFile As System.Windows.Forms.Label
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private cboLevel As System.Windows.Forms.ComboBox
    Private grpSettings As Windows.Forms.GroupBox
    Private grpSaveArchive As Windows.Forms.GroupBox
    Private grpAddFiles As Windows.Forms.GroupBox
End Class
