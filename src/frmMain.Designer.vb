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
    Private button1 As Windows.Forms.Button
    Private label1 As Windows.Forms.Label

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
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.comboBox1 = New System.Windows.Forms.ComboBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.button1 = New System.Windows.Forms.Button()
        Me.groupBox1.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.groupBox3.SuspendLayout()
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
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.lblAddFile)
        Me.groupBox1.Controls.Add(Me.txtAddFile)
        Me.groupBox1.Controls.Add(Me.btnRemoveFile)
        Me.groupBox1.Controls.Add(Me.btnBrowse)
        Me.groupBox1.Controls.Add(Me.btnAddFile)
        Me.groupBox1.Location = New System.Drawing.Point(16, 12)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(347, 68)
        Me.groupBox1.TabIndex = 8
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Добавление файлов в архив"
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.lblSaveTo)
        Me.groupBox2.Controls.Add(Me.txtSaveTo)
        Me.groupBox2.Controls.Add(Me.btnSaveBrowse)
        Me.groupBox2.Controls.Add(Me.btnSave)
        Me.groupBox2.Location = New System.Drawing.Point(384, 12)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(310, 68)
        Me.groupBox2.TabIndex = 9
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Сохранение архива"
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.comboBox1)
        Me.groupBox3.Controls.Add(Me.label1)
        Me.groupBox3.Location = New System.Drawing.Point(16, 239)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(242, 45)
        Me.groupBox3.TabIndex = 10
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Настройки"
        '
        'comboBox1
        '
        Me.comboBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.comboBox1.Location = New System.Drawing.Point(105, 13)
        Me.comboBox1.MaxDropDownItems = 10
        Me.comboBox1.Name = "comboBox1"
        Me.comboBox1.Size = New System.Drawing.Size(131, 21)
        Me.comboBox1.TabIndex = 1
        Me.comboBox1.Text = "5 - Нормальное"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(6, 16)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(93, 15)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Степень сжатия:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(607, 252)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(87, 23)
        Me.button1.TabIndex = 11
        Me.button1.Text = "О программе"
        Me.button1.UseVisualStyleBackColor = True
        AddHandler Me.button1.Click, AddressOf Me.Button1Click
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 291)
        Me.Controls.Add(Me.button1)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.lblUpdate)
        Me.Controls.Add(Me.lstFilePaths)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Simple Zipper by BrinoLor"
        AddHandler Me.Load, AddressOf Me.FrmMainLoad
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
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
    Private comboBox1 As System.Windows.Forms.ComboBox
    Private groupBox3 As Windows.Forms.GroupBox
    Private groupBox2 As Windows.Forms.GroupBox
    Private groupBox1 As Windows.Forms.GroupBox
End Class
