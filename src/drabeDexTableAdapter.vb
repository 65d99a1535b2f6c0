Imports Npgsql

''' <summary>
''' What every table adapter shares: the connection, read from the one connection string setting, and a
''' fill that clears the table before it fills it, so that a repeated fill never adds rows twice.
''' </summary>
Public MustInherit Class drabeDexTableAdapter
    ''' <summary>The one connection string setting, which every reader of the database uses.</summary>
    Friend Shared ReadOnly Property ConnectionString As String = ConfigurationManager.ConnectionStrings("drabeDexConnectionString").ConnectionString

    Public Property Connection As New NpgsqlConnection(ConnectionString)

    ''' <summary>Runs sql with its parameters named @p0, @p1, ... in the order of values.</summary>
    Protected Sub FillWith(ByVal table As DataTable, ByVal sql As String, ByVal ParamArray values() As Object)
        Dim command As New NpgsqlCommand(sql, Connection)
        For i = 0 To values.Length - 1
            command.Parameters.AddWithValue("p" & i, values(i))
        Next
        table.Clear()
        Call New NpgsqlDataAdapter(command).Fill(table)
    End Sub
End Class

''' <summary>
''' The vouchers of one table grouped by one field, the voucher count under the name of the table's key.
''' Dates are taken inclusively.
''' </summary>
Public MustInherit Class GroupTableAdapter
    Inherits drabeDexTableAdapter

    Private ReadOnly _select, _field, _group As String

    Protected Sub New(ByVal table As String, ByVal field As String, ByVal key As String)
        _select = "SELECT " & field & ", CAST(COUNT(" & key & ") AS integer) AS " & key & " FROM " & table
        _field = field
        _group = " GROUP BY " & field & " ORDER BY " & field
    End Sub

    ''' <summary>All dates.</summary>
    Public Sub Fill(ByVal table As DataTable)
        FillWith(table, _select & _group)
    End Sub

    Protected Sub FillByRange(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
        FillWith(table, _select & " WHERE RQ BETWEEN @p0::date AND @p1::date" & _group, d1, d2)
    End Sub

    ''' <summary>The range and the field equal to value.</summary>
    Protected Sub FillByValue(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
        FillWith(table, _select & " WHERE " & _field & " = @p0 AND RQ BETWEEN @p1::date AND @p2::date" & _group, value, d1, d2)
    End Sub

    ''' <summary>Adds to dataSet a table of the grouping field and the count, as the adapters fill it.</summary>
    Friend Shared Function AddTable(ByVal dataSet As DataSet, ByVal name As String, ByVal field As String, ByVal key As String) As DataTable
        Dim table = dataSet.Tables.Add(name)
        table.Columns.Add(field)
        table.Columns.Add(key, GetType(Integer))
        Return table
    End Function
End Class

''' <summary>Every column of the vouchers of one table.</summary>
Public MustInherit Class VoucherTableAdapter
    Inherits drabeDexTableAdapter

    Protected ReadOnly SelectAll As String

    Protected Sub New(ByVal table As String)
        SelectAll = "SELECT * FROM " & table
    End Sub

    ''' <summary>The vouchers dated d1 to d2, both days included.</summary>
    Public Sub FillBySJJY(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
        FillWith(table, SelectAll & " WHERE RQ BETWEEN @p0::date AND @p1::date ORDER BY RQ", d1, d2)
    End Sub

    ''' <summary>Adds to dataSet the voucher table: the integer key, the date RQ, then text fields.</summary>
    Friend Shared Function AddTable(ByVal dataSet As DataSet, ByVal name As String, ByVal key As String, ByVal ParamArray fields() As String) As DataTable
        Dim table = dataSet.Tables.Add(name)
        table.Columns.Add(key, GetType(Integer))
        table.Columns.Add("RQ", GetType(Date))
        For Each field In fields
            table.Columns.Add(field)
        Next
        Return table
    End Function
End Class
