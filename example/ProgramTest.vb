''' <summary>
''' Runs Main on one argument list and compares the whole console output.
''' </summary>
Public Class ProgramTest
    <Fact>
    Public Sub LocksFollowFrameStyleAndSizing()
        Dim output As New IO.StringWriter()
        Console.SetOut(output)
        ' FrameWidth=2 is refused under LmMenuSysFrameByColor but FrameWidth=3 is accepted after
        ' the switch to LmMenuSysFrameByBlack, so 3 is the final value; DimSubWidth=4 is refused
        ' once sizingSub is automatic.
        Program.Main("FrameColor=Blue frameStyle=LmMenuSysFrameByColor FrameColor=Red FrameWidth=2 frameStyle=LmMenuSysFrameByBlack FrameWidth=3 sizingSub=LmMenuSysSizingAuto DimSubWidth=4 DimRootWidth=5".Split(" "c))
        Assert.Equal(String.Join(Environment.NewLine, "FrameColor is locked", "FrameWidth is locked", "DimSubWidth is locked",
            "frameStyle = LmMenuSysFrameByBlack", "sizingRoot = LmMenuSysSizingFixed", "sizingSub = LmMenuSysSizingAuto",
            "FrameColor = Color [Red]", "FrameWidth = 3", "DimRootWidth = 5", "DimRootHeight = 0",
            "DimSubWidth = 0 (locked)", "DimSubHeight = 0 (locked)", ""), output.ToString())
    End Sub
End Class
