' One class, so that the tests, which change the working folder, run one after another.
Public Class FRMBINTests

    ' Runs the program's own OnCreateMainForm, as the application framework does at the start.
    Private Class Aplicacao
        Inherits WindowsApplication1.My.MyApplication

        ''' <summary>
        ''' Returns whatever form OnCreateMainForm assigned to MainForm, so the startup form can be
        ''' checked without calling Run.
        ''' </summary>
        Function CriarFormPrincipal() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>
    ''' Sets the process-wide working folder before creating the form, so relative paths used by the
    ''' form and its tools resolve there; this shared state is why the tests run one after another.
    ''' </summary>
    Private Shared Function AbrirForm(pasta As String) As FRMBIN
        Directory.SetCurrentDirectory(pasta)
        Dim form As New FRMBIN()
        form.Show()
        Return form
    End Function

    Private Shared Sub Disparar(botao As Button, metodo As String, e As EventArgs)
        ' Calls the protected Control handler by reflection, raising the button's events as real
        ' mouse input would.
        GetType(Control).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(botao, {e})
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
            ' Each tuple pairs a button with the caption expected while the mouse is over it.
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
    Sub CompilarReportsToolResultAfterItExits()
        Using form = AbrirForm(AppContext.BaseDirectory)
            File.Delete("bin.obj")
            ' A folder named bin.obj makes the stub's WriteAllText fail, so the tool exits with an
            ' error and the form must report failure.
            Directory.CreateDirectory("bin.obj")
            form.CMDCOMPILAR.PerformClick()
            ' With the folder gone, the second click succeeds, showing the status follows the
            ' tool's result rather than a fixed message.
            Directory.Delete("bin.obj")
            Assert.Equal("Falha no processo de compilação.", form.LBLSTATUS.Text)
            form.CMDCOMPILAR.PerformClick()
            Assert.Equal("Processo de compilação completado.", form.LBLSTATUS.Text)
            Assert.True(File.Exists("bin.obj"))
        End Using
    End Sub

    <Fact>
    Sub LimparReportsCleaningAfterToolDeletesObjects()
        Using form = AbrirForm(AppContext.BaseDirectory)
            File.WriteAllText("a.obj", "")
            File.WriteAllText("b.obj", "")
            form.CMDLIMPAR.PerformClick()
            Assert.Equal("Processo de limpeza realizado.", form.LBLSTATUS.Text)
            ' The tool deleted both files, so no *.obj remains.
            Assert.Empty(Directory.GetFiles(".", "*.obj"))
        End Using
    End Sub

    <Fact>
    Sub MissingToolThrowsAndLeavesStatus()
        ' A fresh temp folder holds no tool executable, so starting the process fails.
        Dim vazia = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Using form = AbrirForm(vazia)
            Assert.Throws(Of ComponentModel.Win32Exception)(Sub() form.CMDCOMPILAR.PerformClick())
            ' The label stays empty, so no status is written before the tool starts.
            Assert.Equal("", form.LBLSTATUS.Text)
        End Using
    End Sub

End Class
