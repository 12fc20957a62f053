' Stand-in for limpar.exe, the Bin S.O build's own cleaner, which is not in this repository:
' it cleans the objects by deleting every *.obj file in its working folder.
Module Limpar

    Sub Main()
        For Each arquivo As String In System.IO.Directory.GetFiles(".", "*.obj")
            System.IO.File.Delete(arquivo)
        Next
    End Sub

End Module
