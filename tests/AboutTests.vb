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
        Using form As New About
            form.Show()
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {EventArgs.Empty})
            Assert.False(form.Visible)
            Assert.False(form.IsDisposed)
            form.Show()
            Assert.True(form.Visible)
        End Using
    End Sub
End Class
