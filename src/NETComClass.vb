' Adds a COM-visible class on top of a shared properties base, and a nested property descriptor
' that wraps an existing descriptor for a menu system. The descriptor decides per property whether
' the property grid may edit it. Frame and size fields lock when the menu system's current frame
' style or sizing mode leaves them without effect.
Imports System.Runtime.InteropServices
Imports LMWebCreatorKernelRes10
Imports System.ComponentModel
Imports LMHyp
Imports System.Drawing
<ComClass("71006122-8F09-4C53-A2BC-32DABB33AA95", "49E97674-FFD6-4EAE-9F2B-94E8234F3B40", "B7E42F9C-3CC1-4A5E-9A49-71E72EC138D3")> _
Public Class NETComClass
    Inherits ClassBasePropertiesObject
#Region "Property descriptor class"
    Public Class MenuSystemPropPropertyDescriptor
        Inherits GlobalizedPropertyDescriptor

        ''' <summary>
        ''' Held as Object although the constructor takes a CLMMenuSystem, so the frameStyle and
        ''' sizing reads below are late-bound at run time.
        ''' </summary>
        Private m_menusystem As Object

        Public Sub New(ByRef basePropertyDescriptor As PropertyDescriptor, ByVal menusystem As LMHypMenuSystemWRP10.CLMMenuSystem)
            MyBase.New(basePropertyDescriptor)
            m_menusystem = menusystem
        End Sub

        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                With Me.basePropertyDescriptor
                    ' Each dependent property locks when its controlling setting makes it moot.
                    ' For example, FrameWidth is editable only with the black frame style, and
                    ' both root dimensions only when root sizing is fixed.
                    Select Case .Name
                        Case "FrameColor"
                            If m_menusystem.frameStyle = LMHypMenuSystemWRP10.ELMMenuSysFrameStyle.LmMenuSysFrameNone Then Return True
                        Case "FrameWidth"
                            If m_menusystem.frameStyle <> LMHypMenuSystemWRP10.ELMMenuSysFrameStyle.LmMenuSysFrameByBlack Then Return True
                        Case "DimRootWidth"
                            If m_menusystem.sizingRoot <> LMHypMenuSystemWRP10.ELMMenuSysSizing.LmMenuSysSizingFixed Then Return True
                        Case "DimRootHeight"
                            If m_menusystem.sizingRoot <> LMHypMenuSystemWRP10.ELMMenuSysSizing.LmMenuSysSizingFixed Then Return True
                        Case "DimSubWidth"
                            If m_menusystem.sizingSub <> LMHypMenuSystemWRP10.ELMMenuSysSizing.LmMenuSysSizingFixed Then Return True
                        Case "DimSubHeight"
                            If m_menusystem.sizingSub <> LMHypMenuSystemWRP10.ELMMenuSysSizing.LmMenuSysSizingFixed Then Return True
                    End Select
                End With
                ' Unlisted names, and listed ones whose setting allows editing, keep the wrapped
                ' descriptor's own read-only state.
                Return MyBase.IsReadOnly
            End Get
        End Property

    End Class

#End Region

End Class
