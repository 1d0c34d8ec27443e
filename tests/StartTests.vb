Imports WelbeDor.My

' The stand-in device and the forms' default instances are shared: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub Start_opens_the_main_window()
        MyProject.Forms.Form1.Show()
        Application.DoEvents()
        Assert.True(MyProject.Forms.LORMETRO.Visible)
        Assert.Equal("Tracespeicher", MyProject.Forms.LORMETRO.TracespeicherToolStripMenuItem.Text)
        Assert.True(MyProject.Forms.Form1.IsDisposed OrElse Not MyProject.Forms.Form1.Visible)
        MyProject.Forms.LORMETRO.Close()
    End Sub

End Class
