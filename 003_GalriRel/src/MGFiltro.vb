' Builds the WHERE and ORDER BY tail of a SELECT from a list of SQL fragments kept in call order.
' Each agregarCondicion overload formats one comparison as literal SQL text, while agregarOR and
' agregarParentesis add connector tokens. GetSentenciaWHERE joins the list, putting AND between
' neighbouring conditions unless an OR or a parenthesis token already connects them. The brokers
' append the result straight after their table name.
Imports System.Text

Public Class MGFiltro

    Public Enum Parentesis
        ANDAbre = 1
        ORAbre = 2
        CierraAND = 3
        CierraOR = 4
        Abre = 5
        Cierra = 6
    End Enum

    Public Enum Operador
        Igual = 1
        Mayor = 2
        Menor = 3
        MayorIgual = 4
        MenorIgual = 5
        OperadorLike = 6
        OperadorNOTLike = 7
        Distinto = 8
    End Enum

    ''' <summary>
    ''' Fragments in call order: formatted comparisons, the bare marker "OR", and the exact
    ''' parenthesis strings that EsParentesis recognises.
    ''' </summary>
    Private vArrayCondiciones As New ArrayList
    Private vOrderBY As String = ""

    Public Function Clone() As MGFiltro
        Dim vFiltro As New MGFiltro
        ' ArrayList.Clone copies only references, but the elements are immutable strings, so later
        ' additions to either filter do not affect the other.
        vFiltro.vArrayCondiciones = CType(vArrayCondiciones.Clone, ArrayList)
        vFiltro.vOrderBY = vOrderBY
        Return vFiltro
    End Function

    Public Sub agregarOR()
        vArrayCondiciones.Add("OR")
    End Sub

    Public Sub agregarParentesis(ByVal pPar As Parentesis)
        If pPar = Parentesis.ANDAbre Then
            vArrayCondiciones.Add(" AND ( ")
        ElseIf pPar = Parentesis.ORAbre Then
            vArrayCondiciones.Add(" OR ( ")
        ElseIf pPar = Parentesis.CierraAND Then
            vArrayCondiciones.Add(" ) AND ")
        ElseIf pPar = Parentesis.CierraOR Then
            vArrayCondiciones.Add(" ) OR ")
        ElseIf pPar = Parentesis.Cierra Then
            vArrayCondiciones.Add(" ) ")
        ElseIf pPar = Parentesis.Abre Then
            vArrayCondiciones.Add(" ( ")
        End If
    End Sub

    Public Sub agregarCondicion(ByVal pNombreCampo As String, ByVal pOperador As Operador, ByVal pValor As String)

        Dim lCadena As String
        Dim lValor As String

        ' Single quotes are doubled so the value stays inside the SQL literal; for example it's
        ' becomes 'it''s'.
        lValor = pValor.Replace("'", "''")
        lCadena = pNombreCampo & GetStringDeOperador(pOperador) & "'" & lValor & "'"

        vArrayCondiciones.Add(lCadena)
    End Sub

    Public Sub agregarCondicion(ByVal pNombreCampo As String, ByVal pOperador As Operador, ByVal pValor As Integer)

        Dim lCadena As String

        lCadena = pNombreCampo & GetStringDeOperador(pOperador) & pValor.ToString

        vArrayCondiciones.Add(lCadena)
    End Sub

    Public Sub agregarCondicion(ByVal pNombreCampo As String, ByVal pOperador As Operador, ByVal pValor As Double)

        Dim lCadena As String

        ' The value is written with the invariant culture, so the decimal separator is always a
        ' point.
        lCadena = pNombreCampo & GetStringDeOperador(pOperador) & pValor.ToString(System.Globalization.CultureInfo.InvariantCulture)

        vArrayCondiciones.Add(lCadena)
    End Sub

    Public Sub agregarCondicion(ByVal pNombreCampo As String, ByVal pOperador As Operador, ByVal pValor As Boolean)

        Dim lCadena As String
        Dim lValor As String

        ' Booleans are written as the bare words true and false, without quotes.
        If pValor = True Then
            lValor = "true"
        Else
            lValor = "false"
        End If

        lCadena = pNombreCampo & GetStringDeOperador(pOperador) & lValor

        vArrayCondiciones.Add(lCadena)
    End Sub

    Public Sub agregarCondicion(ByVal pNombreCampo As String, ByVal pOperador As Operador, ByVal pValor As Date)

        Dim lCadena As String

        ' A day above 12 cannot be mistaken for a month, so the current culture's short date is
        ' used. For days 1 to 12 the date is spelled out month/day/year, so day 5 of month 3
        ' becomes #3/5/year#.
        If pValor.Day > 12 Then
            lCadena = pNombreCampo & GetStringDeOperador(pOperador) & "#" & pValor.ToShortDateString() & "#"
        Else
            lCadena = pNombreCampo & GetStringDeOperador(pOperador) & "#" & pValor.Date.Month & "/" & pValor.Date.Day & "/" & pValor.Date.Year & "#"
        End If

        vArrayCondiciones.Add(lCadena)
    End Sub

    Public Sub agregarCondicion(ByVal pNombreCampo As String, ByVal pIsNull As Boolean)

        Dim lCadena As String

        ' True gives "campo IS NULL" and false gives "NOT campo IS NULL"; since this is not a
        ' comparison, no operator is taken.
        If pIsNull Then
            lCadena = pNombreCampo & " IS NULL "
        Else
            lCadena = " NOT " & pNombreCampo & " IS NULL "
        End If

        vArrayCondiciones.Add(lCadena)
    End Sub

    Public Sub ordenarPor(ByVal camposParaOrdenarPor As String)
        vOrderBY = camposParaOrdenarPor
    End Sub

    Public Function GetSentenciaWHERE() As String
        Dim vSentencia As New StringBuilder("")

        Dim vYaAgregoWHERE As Boolean = False
        Dim vSoloAgrego_ORdelPar As Boolean
        Dim vSoloAgrego_NotDelPar As Boolean

        ' Worked example: conditions A, B, agregarOR, C give "A AND B OR C". The sequence A,
        ' Parentesis.ANDAbre, B, agregarOR, C, Parentesis.Cierra gives "A AND ( B OR C ) ",
        ' because text following " AND ( " and following " OR " is appended with no extra AND.
        For Each lElem As String In vArrayCondiciones

            If vYaAgregoWHERE = True Then
                If lElem <> "OR" Then

                    ' After an OR the next fragment is appended bare; otherwise the result would
                    ' read " OR  AND x".
                    If vSoloAgrego_ORdelPar Then
                        vSentencia.Append(lElem)
                        vSoloAgrego_ORdelPar = False
                    Else
                        'acá controlamos si agregra el not
                        If EsParentesis(lElem) Then
                            vSentencia.Append(lElem)
                            vSoloAgrego_NotDelPar = True
                        Else
                            ' After a closing " ) " the next condition needs an explicit AND. A "
                            ' ) AND " token ends in AND instead, so the next condition falls to
                            ' the flag branch and is joined bare.
                            If vSentencia.ToString().Trim.EndsWith(")") Then
                                vSentencia.Append(" AND " & lElem)
                                vSoloAgrego_NotDelPar = False
                            Else
                                If vSoloAgrego_NotDelPar = True Then
                                    vSentencia.Append(lElem)
                                    vSoloAgrego_NotDelPar = False
                                Else
                                    vSentencia.Append(" AND " & lElem)
                                End If
                            End If
                        End If

                    End If
                Else
                    vSentencia.Append(" OR ")
                    vSoloAgrego_ORdelPar = True
                End If
            Else
                vSentencia.Append(lElem)
                vYaAgregoWHERE = True
            End If

        Next lElem

        If vYaAgregoWHERE Then
            ' WHERE is inserted at the front only when at least one fragment exists, so an empty
            ' filter returns just the ORDER BY part or an empty string.
            vSentencia.Insert(0, " WHERE ", 1)
        End If

        If vOrderBY <> "" Then
            vSentencia.Append(" ORDER BY " & vOrderBY)
        End If

        Return vSentencia.ToString
    End Function

    ''' <summary>
    ''' As GetSentenciaWHERE, ordered by ordenPorDefecto when no ordenarPor was given.
    ''' </summary>
    Public Function GetSentenciaWHERE(ByVal ordenPorDefecto As String) As String
        If vOrderBY <> "" Then Return GetSentenciaWHERE()
        Return GetSentenciaWHERE() & " ORDER BY " & ordenPorDefecto
    End Function

    Private Function GetStringDeOperador(ByVal pOperator As Operador) As String
        Select Case pOperator
            Case Operador.Igual
                Return " = "
            Case Operador.Mayor
                Return " > "
            Case Operador.Menor
                Return " < "
            Case Operador.MayorIgual
                Return " >= "
            Case Operador.MenorIgual
                Return " <= "
            Case Operador.OperadorLike
                Return " LIKE "
            Case Operador.OperadorNOTLike
                Return " NOT LIKE "
            Case Operador.Distinto
                Return " <> "
        End Select
    End Function

    ''' <summary>
    ''' Must match the exact strings, spaces included, that agregarParentesis adds; changing either
    ''' side makes GetSentenciaWHERE insert a stray AND.
    ''' </summary>
    Private Shared Function EsParentesis(ByVal pElem As String) As Boolean
        Return pElem = " AND ( " OrElse pElem = " OR ( " OrElse pElem = " ) AND " OrElse _
            pElem = " ) OR " OrElse pElem = " ) " OrElse pElem = " ( "
    End Function
End Class
