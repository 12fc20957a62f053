<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMBIN
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CMDCOMPILAR = New System.Windows.Forms.Button()
        Me.CMDLIMPAR = New System.Windows.Forms.Button()
        Me.LBLSTA = New System.Windows.Forms.Label()
        Me.LBLSTATUS = New System.Windows.Forms.Label()
        Me.LBLCOPYRIGHT = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CMDCOMPILAR
        '
        Me.CMDCOMPILAR.Location = New System.Drawing.Point(25, 25)
        Me.CMDCOMPILAR.Name = "CMDCOMPILAR"
        Me.CMDCOMPILAR.Size = New System.Drawing.Size(116, 67)
        Me.CMDCOMPILAR.TabIndex = 0
        Me.CMDCOMPILAR.Text = "Compilar o Sistema"
        Me.CMDCOMPILAR.UseVisualStyleBackColor = True
        '
        'CMDLIMPAR
        '
        Me.CMDLIMPAR.Location = New System.Drawing.Point(303, 25)
        Me.CMDLIMPAR.Name = "CMDLIMPAR"
        Me.CMDLIMPAR.Size = New System.Drawing.Size(116, 67)
        Me.CMDLIMPAR.TabIndex = 1
        Me.CMDLIMPAR.Text = "Limpar objetos"
        Me.CMDLIMPAR.UseVisualStyleBackColor = True
        '
        'LBLSTA
        '
        Me.LBLSTA.Font = New System.Drawing.Font("Segoe Print", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSTA.Location = New System.Drawing.Point(19, 153)
        Me.LBLSTA.Name = "LBLSTA"
        Me.LBLSTA.Size = New System.Drawing.Size(108, 43)
        Me.LBLSTA.TabIndex = 2
        Me.LBLSTA.Text = "Status:"
        '
        'LBLSTATUS
        '
        Me.LBLSTATUS.Font = New System.Drawing.Font("Segoe Print", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSTATUS.Location = New System.Drawing.Point(159, 152)
        Me.LBLSTATUS.Name = "LBLSTATUS"
        Me.LBLSTATUS.Size = New System.Drawing.Size(260, 43)
        Me.LBLSTATUS.TabIndex = 3
        '
        'LBLCOPYRIGHT
        '
        Me.LBLCOPYRIGHT.Font = New System.Drawing.Font("Segoe Print", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLCOPYRIGHT.Location = New System.Drawing.Point(0, 222)
        Me.LBLCOPYRIGHT.Name = "LBLCOPYRIGHT"
        Me.LBLCOPYRIGHT.Size = New System.Drawing.Size(451, 55)
        Me.LBLCOPYRIGHT.TabIndex = 4
        Me.LBLCOPYRIGHT.Text = "Copyright (C) 2013 Paulo Exemplo"
        Me.LBLCOPYRIGHT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FRMBIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 261)
        Me.Controls.Add(Me.LBLCOPYRIGHT)
        Me.Controls.Add(Me.LBLSTATUS)
        Me.Controls.Add(Me.LBLSTA)
        Me.Controls.Add(Me.CMDLIMPAR)
        Me.Controls.Add(Me.CMDCOMPILAR)
        Me.Name = "FRMBIN"
        Me.Text = "Compilador de Bin S.O para Windows NT"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CMDCOMPILAR As System.Windows.Forms.Button
    Friend WithEvents CMDLIMPAR As System.Windows.Forms.Button
    Friend WithEvents LBLSTA As System.Windows.Forms.Label
    Friend WithEvents LBLSTATUS As System.Windows.Forms.Label
    Friend WithEvents LBLCOPYRIGHT As System.Windows.Forms.Label

End Class
