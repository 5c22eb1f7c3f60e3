<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class QuatTests
    <Fact>
    Public Sub ButtonsNegateTheVectorPartAndBack()
        Dim window As Quat = My.Forms.Quat
        window.Show()
        window.qorig.Text = "1,2,3,4"
        ' Button1 negates the first three parts of qorig into qloaded and keeps the fourth;
        ' Button2 negates them back from qloaded into qsaved.
        window.Button1.PerformClick()
        Assert.Equal("-1,-2,-3,4", window.qloaded.Text)
        window.Button2.PerformClick()
        Assert.Equal("1,2,3,4", window.qsaved.Text)
        ' Text that is not four parts is left unconverted.
        window.qorig.Text = ""
        window.Button1.PerformClick()
        Assert.Equal("-1,-2,-3,4", window.qloaded.Text)
        window.qloaded.Text = "1,2"
        window.Button2.PerformClick()
        Assert.Equal("1,2,3,4", window.qsaved.Text)
    End Sub
End Class
