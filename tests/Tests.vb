''' <summary>
''' Checks that My.InteropToolbox gives one shared non-null instance across repeated reads and that
''' the connection setting equals its built-in default string.
''' </summary>
Public Class Tests
    <Fact>
    Public Sub EveryCallerSharesOneToolbox()
        Dim toolbox = My.InteropToolbox
        Assert.NotNull(toolbox)
        ' Same compares references, so a new toolbox on each read fails here.
        Assert.Same(toolbox, My.InteropToolbox)
    End Sub

    <Fact>
    Public Sub ConnectionStringFallsBackToBuiltInDefault()
        Assert.Equal("Provider=VFPOLEDB.1;Data Source=""C:\Program Files\Microsoft Visual FoxPro 9\Samples\Northwind\northwind.dbc"";Collating Sequence=MACHINE",
                     My.MySettings.Default.ConnectionString)
    End Sub
End Class
