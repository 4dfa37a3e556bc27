Public Class QuitTests
    ' The child process: shows Form1, clicks PictureBox3, and returns 1 if it is still running.
    Public Shared Function Main() As Integer
        Dim form As New Form1()
        form.Show()
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.Controls("PictureBox3"), {EventArgs.Empty})
        Return 1
    End Function

    <Fact>
    Public Sub ClickOnTopRightPictureEndsTheProgram()
        Dim child As Process = Process.Start("mono", """" & GetType(QuitTests).Assembly.Location & """")
        Assert.True(child.WaitForExit(60000))
        Assert.Equal(0, child.ExitCode)
    End Sub
End Class
