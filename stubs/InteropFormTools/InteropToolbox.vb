' Stand-in for the Interop Forms Toolkit's Microsoft.InteropFormTools.dll, which no registry
' serves: it holds only what this project calls, the toolbox class and its public constructor.
Namespace Microsoft.InteropFormTools
    Public Class InteropToolbox
    End Class
End Namespace
