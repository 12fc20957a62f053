''' <summary>
''' Runs external tools from two buttons and shows the result of each run in the status label. Each
''' click starts its program, blocks the form until the program exits, and then judges success only
''' by an exit code of zero. While the pointer is over a button, its caption becomes a longer hint,
''' and leaving the button restores the short caption.
''' </summary>
Public Class FRMBIN

    Private Sub CMDCOMPILAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDCOMPILAR.Click
        ' Waits for compilar.exe to exit and reports by its exit code; if compilar.exe is not
        ' found, Process.Start throws before the status line changes.
        Dim compilador = System.Diagnostics.Process.Start("compilar.exe")
        compilador.WaitForExit()
        LBLSTATUS.Text = If(compilador.ExitCode = 0, "Processo de compilação completado.", "Falha no processo de compilação.")
    End Sub

    Private Sub CMDCOMPILAR_MouseMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDCOMPILAR.MouseMove
        ' MouseMove fires again on each pointer movement, so the same hint text is reassigned
        ' repeatedly while the pointer stays over the button.
        CMDCOMPILAR.Text = "Clique aqui para compilar o Bin S.O"
    End Sub

    Private Sub CMDCOMPILAR_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDCOMPILAR.MouseLeave
        CMDCOMPILAR.Text = "Compilar o Sistema"
    End Sub

    Private Sub CMDLIMPAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDLIMPAR.Click
        ' This follows the same pattern as compiling, with limpar.exe in place of compilar.exe.
        Dim limpador = System.Diagnostics.Process.Start("limpar.exe")
        limpador.WaitForExit()
        ' Any nonzero exit code, negative values included, is reported as a failed cleanup.
        LBLSTATUS.Text = If(limpador.ExitCode = 0, "Processo de limpeza realizado.", "Falha no processo de limpeza.")
    End Sub

    Private Sub CMDLIMPAR_MouseMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDLIMPAR.MouseMove
        CMDLIMPAR.Text = "Clique aqui para limpar os objetos"
    End Sub

    Private Sub CMDLIMPAR_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDLIMPAR.MouseLeave
        CMDLIMPAR.Text = "Limpar objetos"
    End Sub

End Class
