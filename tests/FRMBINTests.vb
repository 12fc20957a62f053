' One class, so that the tests, which change the working folder, run one after another.
Public Class FRMBINTests

    ' Runs the program's own OnCreateMainForm, as the application framework does at the start.
    Private Class Aplicacao
        Inherits WindowsApplication1.My.MyApplication

        Function CriarFormPrincipal() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    Private Shared Function AbrirForm(pasta As String) As FRMBIN
        Directory.SetCurrentDirectory(pasta)
        Dim form As New FRMBIN()
        form.Show()
        Return form
    End Function

    Private Shared Sub Disparar(botao As Button, metodo As String, e As EventArgs)
        GetType(Control).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(botao, {e})
    End Sub

    ' The stand-ins run on their own: wait for them, 30 seconds at most.
    Private Shared Sub Esperar(condicao As Func(Of Boolean))
        Dim limite = Date.Now.AddSeconds(30)
        While Not condicao() AndAlso Date.Now < limite
            Threading.Thread.Sleep(100)
        End While
    End Sub

    <Fact>
    Sub StartMakesFRMBINTheMainForm()
        Using form = New Aplicacao().CriarFormPrincipal()
            Assert.IsType(Of FRMBIN)(form)
        End Using
    End Sub

    <Fact>
    Sub HoverChangesCaptionAndLeaveRestoresIt()
        Using form = AbrirForm(AppContext.BaseDirectory)
            For Each caso In {(form.CMDCOMPILAR, "Clique aqui para compilar o Bin S.O"),
                              (form.CMDLIMPAR, "Clique aqui para limpar os objetos")}
                Dim original = caso.Item1.Text
                Disparar(caso.Item1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                Assert.Equal(caso.Item2, caso.Item1.Text)
                Disparar(caso.Item1, "OnMouseLeave", EventArgs.Empty)
                Assert.Equal(original, caso.Item1.Text)
            Next
        End Using
    End Sub

    <Fact>
    Sub CompilarReportsCompletionAndToolWritesObject()
        Using form = AbrirForm(AppContext.BaseDirectory)
            File.Delete("bin.obj")
            form.CMDCOMPILAR.PerformClick()
            Assert.Equal("Processo de compilação completado.", form.LBLSTATUS.Text)
            Esperar(Function() File.Exists("bin.obj"))
            Assert.True(File.Exists("bin.obj"))
        End Using
    End Sub

    <Fact>
    Sub LimparReportsCleaningAndToolDeletesObjects()
        Using form = AbrirForm(AppContext.BaseDirectory)
            File.WriteAllText("a.obj", "")
            File.WriteAllText("b.obj", "")
            form.CMDLIMPAR.PerformClick()
            Assert.Equal("Processo de limpeza realizado.", form.LBLSTATUS.Text)
            Esperar(Function() Directory.GetFiles(".", "*.obj").Length = 0)
            Assert.Empty(Directory.GetFiles(".", "*.obj"))
        End Using
    End Sub

    <Fact>
    Sub MissingToolThrowsAndLeavesStatus()
        Dim vazia = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Using form = AbrirForm(vazia)
            Assert.Throws(Of ComponentModel.Win32Exception)(Sub() form.CMDCOMPILAR.PerformClick())
            Assert.Equal("", form.LBLSTATUS.Text)
        End Using
    End Sub

End Class
