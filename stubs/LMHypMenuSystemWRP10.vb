' Stand-in for the menu system's COM wrapper that the host hands in.
Namespace Global.LMHypMenuSystemWRP10
    Public Enum ELMMenuSysFrameStyle
        LmMenuSysFrameNone
        LmMenuSysFrameByBlack
        LmMenuSysFrameByColor
    End Enum

    Public Enum ELMMenuSysSizing
        LmMenuSysSizingFixed
        LmMenuSysSizingAuto
    End Enum

    Public Class CLMMenuSystem
        Public Property frameStyle As ELMMenuSysFrameStyle
        Public Property sizingRoot As ELMMenuSysSizing
        Public Property sizingSub As ELMMenuSysSizing
        Public Property FrameColor As System.Drawing.Color
        Public Property FrameWidth As Integer
        Public Property DimRootWidth As Integer
        Public Property DimRootHeight As Integer
        Public Property DimSubWidth As Integer
        Public Property DimSubHeight As Integer
    End Class
End Namespace
