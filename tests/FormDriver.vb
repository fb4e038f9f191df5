<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's forms as a user would: shows them, finds their controls by name and
' answers the dialogs that a click opens.
Public Module FormDriver
    Public Function NewMain() As CompressFolders_VB.frmMain
        Dim f As New CompressFolders_VB.frmMain()
        f.Show()
        Return f
    End Function

    Public Function Ctl(Of T As Control)(f As Form, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ' The private component behind a WithEvents field, such as a dialog.
    Public Function Component(f As Form, name As String) As Object
        Return f.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    Public Function NewFolder(name As String) As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "CompressFoldersVB.Tests", Guid.NewGuid().ToString("N"), name)).FullName
    End Function

    Public Sub Press(dialog As Form, buttonText As String)
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = buttonText).PerformClick()
    End Sub

    ' Clicks the button; each window that opens meanwhile is handed to answer, or closed when
    ' answer is Nothing. Returns the captions of those windows.
    Public Function Click(button As Button, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim captions As New List(Of String)
        Dim failure As Exception = Nothing
        Dim timer As New Timer()
        timer.Interval = 100
        AddHandler timer.Tick,
            Sub()
                For Each opened As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If before.Contains(opened) Then Continue For
                    before.Add(opened)
                    captions.Add(opened.Text)
                    Try
                        If answer Is Nothing Then opened.Close() Else answer(opened)
                    Catch ex As Exception
                        failure = ex
                        opened.Close()
                    End Try
                Next
            End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        If failure IsNot Nothing Then Throw failure
        Return captions
    End Function
End Module
