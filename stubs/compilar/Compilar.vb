' Stand-in for compilar.exe, the Bin S.O build's own compiler, which is not in this repository:
' it stands in for the compile by writing the object file bin.obj in its working folder.
Module Compilar

    Sub Main()
        System.IO.File.WriteAllText("bin.obj", "")
    End Sub

End Module
