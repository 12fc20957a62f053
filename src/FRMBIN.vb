Public Class FRMBIN

    Private Sub CMDCOMPILAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDCOMPILAR.Click
        ' Process.Start returns once the tool starts, without waiting for it to exit; if
        ' compilar.exe is not found it throws before the status line changes.
        System.Diagnostics.Process.Start("compilar.exe")
        LBLSTATUS.Text = "Processo de compilação completado."
    End Sub

    Private Sub CMDCOMPILAR_MouseMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDCOMPILAR.MouseMove
        CMDCOMPILAR.Text = "Clique aqui para compilar o Bin S.O"
    End Sub

    Private Sub CMDCOMPILAR_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDCOMPILAR.MouseLeave
        ' Keep this equal to the caption set in InitializeComponent so the button looks the same
        ' after a hover.
        CMDCOMPILAR.Text = "Compilar o Sistema"
    End Sub

    Private Sub CMDLIMPAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDLIMPAR.Click
        System.Diagnostics.Process.Start("limpar.exe")
        LBLSTATUS.Text = "Processo de limpeza realizado."
    End Sub

    Private Sub CMDLIMPAR_MouseMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDLIMPAR.MouseMove
        CMDLIMPAR.Text = "Clique aqui para limpar os objetos"
    End Sub

    Private Sub CMDLIMPAR_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMDLIMPAR.MouseLeave
        CMDLIMPAR.Text = "Limpar objetos"
    End Sub

End Class
