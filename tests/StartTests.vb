''' <summary>
''' Checks the startup form. It runs the application's protected OnCreateMainForm through
''' reflection, then reads back MainForm, so the form can be checked without starting the message
''' loop.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainFormShowsTheWelcomeLineAndOffersTheFiveRegions()
        Dim app = Global.PingMe.My.MyProject.Application
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim form As Form1 = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(app)

        Assert.Equal({"Welcome To PingMe© A Lightweight Portable Piece Of Software Designed For Internet Connection Testing"}, form.ListBox1.Items.Cast(Of String))
        Assert.Equal({"Oceanic", "America", "United Kingdom", "Netherlands", "Asia"}, form.ComboBox1.Items.Cast(Of String))
    End Sub
End Class
