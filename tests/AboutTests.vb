Public Class AboutTests
    <Fact> Public Sub StartShowsTitledTopmostFormWithItsArt()
        Using form As New About
            Assert.Equal(New Drawing.Size(400, 200), form.BackgroundImage.Size)
            Assert.Equal(New Drawing.Size(32, 32), form.Icon.Size)
            form.Show()
            Assert.Equal("About WinXPatch v1.0.0", form.Text)
            Assert.True(form.TopMost)
            Assert.False(form.ShowInTaskbar)
            Assert.False(form.MinimizeBox)
            Assert.False(form.MaximizeBox)
        End Using
    End Sub

    <Fact> Public Sub ClickHidesFormUndisposedToShowAgain()
        Dim click = Sub(form As Form) GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {EventArgs.Empty})
        ' Started by Main, the click ends the program; a second tick ends a loop that goes on. This runs before any About
        ' is disposed: the window that Mono leaves behind for one ends a later loop at once.
        Dim ticks = 0
        Using timer As New Timer With {.Interval = 500, .Enabled = True}
            AddHandler timer.Tick, Sub()
                                       ticks += 1
                                       If ticks = 1 Then click(Application.OpenForms(0)) Else Application.ExitThread()
                                   End Sub
            About.Main()
        End Using
        Assert.Equal(1, ticks)
        Using form As New About
            form.Show()
            click(form)
            Assert.False(form.Visible)
            Assert.False(form.IsDisposed)
            form.Show()
            Assert.True(form.Visible)
        End Using
    End Sub
End Class
