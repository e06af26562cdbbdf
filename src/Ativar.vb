''' <summary>
''' The activation dialog that Inicio.VerificaSenha opens: OK hands the typed password on through
''' Senha.
''' </summary>
Public Class Ativar
    Public ReadOnly Property Senha As String
        Get
            Return TextBoxSenha.Text
        End Get
    End Property
End Class
