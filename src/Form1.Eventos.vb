' Two checkboxes each show and enable a dependent control when checked and hide and disable it
' when cleared, and Dispose releases the designer's component container before the base form.
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Eventos do formulário"
    Private Sub chk_energizacao_CheckedChanged(sender As Object, e As EventArgs) Handles chk_energizacao.CheckedChanged
        If chk_energizacao.Checked Then
            Me.Num_energ.Visible = True
            Me.Num_energ.Enabled = True
        Else
            Me.Num_energ.Enabled = False
            Me.Num_energ.Visible = False
        End If
        ' This runs on both check and uncheck, so a value entered and then hidden is discarded.
        Me.Num_energ.Value = 0
    End Sub

    Private Sub chk_operacao_CheckedChanged(sender As Object, e As EventArgs) Handles chk_operacao.CheckedChanged
        If chk_operacao.Checked Then
            Me.GroupBox5.Enabled = True
            Me.GroupBox5.Visible = True
        Else
            Me.GroupBox5.Enabled = False
            Me.GroupBox5.Visible = False
        End If
    End Sub

#End Region

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' This only runs on an explicit Dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally, so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
