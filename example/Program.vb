''' <summary>
''' Prints the toolbox from My and whether a second read returns the same instance.
''' </summary>
Module Program
    Sub Main()
        Dim toolbox = My.InteropToolbox
        Console.WriteLine("Shared toolbox: " & toolbox.ToString())
        Console.WriteLine("Same on a second read: " & (toolbox Is My.InteropToolbox).ToString())
    End Sub
End Module
