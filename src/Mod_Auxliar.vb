Module Mod_Auxliar
    ''' <summary>
    ''' Breaks only at spaces: after each limite characters it runs on to the next space, so lines
    ''' can exceed limite. QuebraLinha("aaaa bb cc", 3) gives "aaaa " &amp; vbCrLf &amp; "bb cc".
    ''' </summary>
    Public Function QuebraLinha(ByVal Texto As String, ByVal limite As Integer) As String
        Dim intCorte As Integer = limite
        Dim strNovoTexto As String
        Dim esp As Integer
        Dim strTextoOriginal As String = Texto

        strNovoTexto = ""

        ' Every pass shortens the remaining text, so the loop ends for any limite of zero or more.
        Do While Len(strTextoOriginal) > intCorte
            strNovoTexto = strNovoTexto & Left$(strTextoOriginal, intCorte) 'pega os primeiros caracteres até o valor de intCorte
            strTextoOriginal = Mid$(strTextoOriginal, intCorte + 1) 'remove os caracteres já pegos no texto original
            esp = InStr(strTextoOriginal, " ") 'verifica se há próxima palavra completa a ser jogada na próxima linha
            If esp = 0 Then 'se não há ele pega o resto do texto original (sem espaços)
                strNovoTexto = strNovoTexto & strTextoOriginal 'joga o restante no novo texto
                strTextoOriginal = ""
            Else
                strNovoTexto = strNovoTexto & Left$(strTextoOriginal, esp) & vbCrLf ' ex.: pula a linha com a próxima palavra no novo texto
                strTextoOriginal = Mid$(strTextoOriginal, esp + 1) 'remove os caracteres já pegos
            End If

        Loop
        strNovoTexto = strNovoTexto & strTextoOriginal 'joga o restante no novo texto
        QuebraLinha = strNovoTexto
    End Function

End Module
