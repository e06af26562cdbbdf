' Shared state and helpers for the application, including a web service client, betting counts and
' values, byte arrays and a list of columns. AssegnaVariabiliInizio must run before Risultato,
' ArrayDez or ArrayFisse are indexed, because it is the code here that sizes them. The remaining
' functions build columns from strings, format costs, check web service reachability and render
' numbers.
Imports System.Net

Module Module1
    Public WsAppP As New com.telmetec.WsAppP.WsAppP
    ''' <summary>
    ''' Holds one column as a byte array; AddColonnaExcelListString builds it with one byte per
    ''' input string.
    ''' </summary>
    Public Structure TipoColonna
        Public Colonna() As Byte
    End Structure

    Public PathNomeSistema As String = ""

    Public NomeJogo As String = ""
    Public Apostas15 As Integer = 1
    Public Apostas16 As Integer = 16
    ''' <summary>
    ''' These counts equal C(16,15), C(17,15) and C(18,15).
    ''' </summary>
    Public Apostas17 As Integer = 136
    Public Apostas18 As Integer = 816
    Public Apostas50 As Integer = 1
    Public CostoColonna As Single
    Public ListaColonne As New List(Of TipoColonna)
    Public PercorsoCartellaTxt As String
    Public Risultato() As Byte
    Public PassWordWs As String = "YOUR_WS_PASSWORD"

    Public AlturaLinhasBolao As Single = 15
    Public ValoreAposta15 As Single
    Public ValoreAposta50 As Single
    Public ApostasCarregadas As Integer
    Public ArrayDez() As Byte
    Public ArrayFisse() As Byte


    Public StringaReg As String = ""
    Public DezPerAposta As Byte = 50

    Public nomeUsuario As String
    Public UsuarioAtivo As Boolean

    Public Sub AssegnaVariabiliInizio()
        Dim Ind As Byte
        ' Each pass grows each array by one zeroed element, so all three end with indices 0 to 99.
        For Ind = 0 To 99
            ReDim Preserve Risultato(Ind)
            Risultato(Ind) = 0
            ReDim Preserve ArrayDez(Ind)
            ArrayDez(Ind) = 0
            ReDim Preserve ArrayFisse(Ind)
            ArrayFisse(Ind) = 0
        Next
    End Sub

    Public Function AddColonnaExcelListString(Ar() As String) As TipoColonna

        ' Sizes the array to Ar.Length - 1 so it holds exactly one byte per input string.
        ReDim AddColonnaExcelListString.Colonna(Ar.Length - 1)
        Dim Ind As Byte
        For Ind = 0 To Ar.Length - 1
            ' Val reads the leading number, so non-numeric text gives 0; values outside 0 to 255
            ' make CByte raise OverflowException.
            AddColonnaExcelListString.Colonna(Ind) = CByte(Val(Ar(Ind)))
        Next
    End Function
    Public Function CalcolaCusto(N As Integer) As String
        ' For example, N = 3 and CostoColonna = 2.5 give "7.50", using the current culture's
        ' decimal separator.
        CalcolaCusto = Format(N * CostoColonna, "0.00")
    End Function
    Public Function CalcolaCostoAposta() As Single
        CalcolaCostoAposta = ValoreAposta50
    End Function

    ''' <summary>
    ''' Localhost returns True without calling the service. Other hosts need both an available
    ''' network and a True result from ConexaoAtiva. A WebException shows a message box and returns
    ''' False, and any other exception returns False silently.
    ''' </summary>
    Public Function ConnessioneConWebException() As Boolean
        Try
            Dim WSUri As New System.Uri(WsAppP.Url)
            WsAppP.Timeout = 10000 '10 Seconds
            ' Controlla innanzitutto se l'host è localhost
            If WSUri.Host = "localhost" Then
                Return True
            Else
                ' Se il host non è "locale", controlla prima se è disponibile una connessione
                If My.Computer.Network.IsAvailable Then
                    ' Se la disponibilità sembra essere TRUE, poi controlla se
                    ' la connessione è, in effetti, disponibile
                    If WsAppP.ConexaoAtiva("YOUR_WS_KEY") = True Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End If

        Catch ex As System.Net.WebException
            ' The nested Try keeps a failure while building the message from escaping the
            ' function.
            Try
                ' Any other cause, such as a timeout or an HTTP error, shows the web error itself.
                If TypeOf ex.InnerException Is Net.Sockets.SocketException AndAlso CType(ex.InnerException, Net.Sockets.SocketException).SocketErrorCode = Net.Sockets.SocketError.AccessDenied Then
                    MsgBox("Mensagem de erro:" & vbNewLine & ex.Message & vbNewLine & vbNewLine & "Provavelmente um firewall está bloqueando o acesso à rede!" _
                                   , MsgBoxStyle.Critical)
                Else
                    MsgBox("Mensagem de erro:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
                End If
            Catch ex2 As Exception
                MsgBox(ex2.Message, MsgBoxStyle.Critical)
            End Try
            Return False
            ' Altre cause
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function Scrive00(Inc As Byte) As String
        ' 100 becomes "00", and other values appear as plain digits, so 7 gives "7".
        If Inc = 100 Then Return "00" Else Return Format(Inc, "")
    End Function
End Module
