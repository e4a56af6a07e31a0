' Exposes one InteropToolbox instance, created with the module, through the My namespace. Every
' read returns that same object.
#Region "Imports State"
Imports Microsoft.InteropFormTools
#End Region
Namespace My
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Public Module MyInteropToolbox
#Region "Class-level Declarations"
        ''' <summary>
        ''' It is never reassigned here, so all callers share its state.
        ''' </summary>
        Private _toolbox As New InteropToolbox()
#End Region
#Region "Public Read-Only Properties"
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Public ReadOnly Property InteropToolbox() As InteropToolbox
            Get
                Return _toolbox
            End Get
        End Property
#End Region
    End Module
End Namespace
