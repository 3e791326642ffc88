' Main shows this about form modally as the program's only window; Load sets its title from the
' product version and fixes its window options, and a click anywhere on the form hides it.
Partial Public Class About
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The main entry point for the application.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        ' Must run before any form is created so controls draw with themed styles.
        Application.EnableVisualStyles()
        Call New About().ShowDialog()
    End Sub

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About WinXPatch v" & Application.ProductVersion
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
    End Sub

    Private Sub About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        ' Hiding a modal form ends ShowDialog in Main, so the program then exits.
        Me.Hide()
    End Sub
End Class
