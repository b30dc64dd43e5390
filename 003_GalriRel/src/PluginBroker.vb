Imports System.Text
Imports System.Data.OleDb

Public Class PluginBroker


    ''' <summary>
    ''' Runs SELECT * on whatever table the caller names. A Nothing filtro returns all rows;
    ''' otherwise filtro becomes the text after WHERE. For example, ("Pelos", "idPelo = 3") gives
    ''' SELECT * FROM Pelos WHERE idPelo = 3.
    ''' </summary>
    Public Shared Function SelectFrom(ByVal pNombreTabla As String, ByVal filtro As String) As DataTable

        Dim cmd As New OleDbCommand()
        Dim Adap As New OleDbDataAdapter()
        Dim Tabla As New DataTable()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        'se fija si se quiere seleccionar todo o sólo una parte
        If filtro Is Nothing Then
            cmd.CommandText = "SELECT * FROM " & pNombreTabla
        Else
            cmd.CommandText = "SELECT * FROM " & pNombreTabla & " WHERE " & filtro
        End If

        Adap.SelectCommand = cmd
        Adap.Fill(Tabla)

        Return Tabla

    End Function


    ''' <summary>
    ''' Handles the table and filter the same way as SelectFrom, but returns the row count. The
    ''' value from ExecuteScalar is converted to Integer implicitly.
    ''' </summary>
    Public Shared Function CountFrom(ByVal pNombreTabla As String, ByVal filtro As String) As Integer

        Dim cmd As New OleDbCommand()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        'se fija si se quiere seleccionar todo o sólo una parte
        If filtro Is Nothing Then
            cmd.CommandText = "SELECT Count(*) FROM " & pNombreTabla
        Else
            cmd.CommandText = "SELECT Count(*) FROM " & pNombreTabla & " WHERE " & filtro
        End If

        Dim cont As Integer = cmd.ExecuteScalar()
        Return cont

    End Function


    Public Shared Function DeleteFrom(ByVal pNombreTabla As String, ByVal filtro As String) As Boolean

        Dim cmd As New OleDbCommand()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        ' Unlike SelectFrom, this always adds WHERE, so a filter text is expected. Returns True
        ' when at least one row was deleted.
        cmd.CommandText = "DELETE FROM " & pNombreTabla & " WHERE " & filtro

        If cmd.ExecuteNonQuery > 0 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Builds an INSERT from a list of field names. Each value is looked up in pValores under the
    ''' untrimmed field name and bound as a parameter named "@" plus the trimmed name. pCampos needs
    ''' at least one entry, because items starts as Nothing and is trimmed after the loop.
    ''' </summary>
    Public Shared Function InsertTo(ByVal pNombreTabla As String, ByVal pCampos As Collection, ByVal pValores As Collection) As Boolean

        Dim cmd As New OleDbCommand()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION()

        Dim items As String
        Dim values As String

        For Each campo As String In pCampos
            items = items & campo & ", "
            values = values & "@" & campo.Trim & ", "
            cmd.Parameters.Add("@" & campo.Trim, pValores.Item(campo))
        Next

        ' Trimming leaves a trailing comma, which the Replace removes. For fields Nombre and Edad,
        ' "Nombre, Edad, " becomes " (Nombre, Edad) " and the values text becomes " (@Nombre,
        ' @Edad) ".
        items = " (" & items.Trim & ") "
        items = items.Replace(",)", ")")
        values = " (" & values.Trim & ") "
        values = values.Replace(",)", ")")

        Dim sql As New StringBuilder
        sql.Append("INSERT INTO " & pNombreTabla & " ")
        sql.Append(items)
        sql.Append("VALUES " & values)

        cmd.CommandText = sql.ToString

        If cmd.ExecuteNonQuery > 0 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' pSET and pWhere are raw SQL fragments placed after SET and WHERE. Returns True when at least
    ''' one row changed.
    ''' </summary>
    Public Shared Function Update(ByVal pNombreTabla As String, ByVal pSET As String, ByVal pWhere As String) As Boolean

        Dim cmd As New OleDbCommand()

        cmd.Connection = ManagerBD.GetInstance.GetCONEXION

        Dim sql As New StringBuilder
        sql.Append(" UPDATE " & pNombreTabla & " ")
        sql.Append(" SET " & pSET & " ")
        sql.Append(" WHERE " & pWhere & " ")

        cmd.CommandText = sql.ToString

        If cmd.ExecuteNonQuery > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
