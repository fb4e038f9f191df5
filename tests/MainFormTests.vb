''' <summary>
''' Checks the main form's state after loading and the About window. The level box must hold exactly
''' ten entries, numbered 0 to 9, which the jobs tests select by index; About is opened twice to
''' check that a window closed by OK is made anew on the next click.
''' </summary>
Public Class MainFormTests
    <Fact>
    Public Sub LoadListsTheTenLevelsInOrderAndMakesNoArchive()
        Using f = NewMain()
            Dim levels = Ctl(Of ComboBox)(f, "cboLevel").Items.Cast(Of String)().ToArray()
            Assert.Equal({"0 - Без сжатия", "1 - Очень слабое", "2 - Слабое", "3 - Умеренное", "4 - Среднее",
                          "5 - Нормальное", "6 - Хорошее", "7 - Очень хорошее", "8 - Отличное", "9 - Максимальное"}, levels)
            ' The destination box is still empty, so no archive may be made at the root.
            Assert.False(IO.File.Exists("\.zip"))
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensAgainAfterItWasClosed()
        Using f = NewMain()
            For attempt = 1 To 2
                Click(Ctl(Of Button)(f, "btnAbout"))
                ' Single fails if the window closed in the first pass were still open.
                Dim about = Application.OpenForms.Cast(Of Form)().Single(Function(o) o.Text = "О программе")
                Assert.True(about.Visible)
                Assert.Contains(about.Controls.Cast(Of Control)(), Function(c) c.Text = "Simple Zipper by BrinoLor")
                Press(about, "OK")
                Assert.True(about.IsDisposed)
            Next
        End Using
    End Sub
End Class
