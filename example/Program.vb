' The host's part: Inventor runs with a new part document open, and a caller starts IV_Class.
Module Program
    Sub Main()
        Dim App As New Inventor.Application With {.ActiveDocument = New Inventor.PartDocument}
        IV_Class.ClassMain.Start()
        For Each PS As Inventor.PropertySet In App.ActiveDocument.PropertySets
            For Each P As Inventor.Property In PS
                Console.WriteLine(P.Name & " = " & P.Value.ToString)
            Next
        Next
    End Sub
End Module
