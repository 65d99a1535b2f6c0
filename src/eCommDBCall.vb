Imports Npgsql

''' <summary>
''' Reads the lists that the filter combos offer, each from the list table of the same name, in table order.
''' </summary>
Public Class eCommDBCall

    Public Function ShowZFFS() As Collection
        Return Show("SELECT MC FROM ZFFS", Function(r) New ZFFS With {.MC = r(0).ToString()})
    End Function

    Public Function ShowZHXX() As Collection
        Return Show("SELECT MC FROM ZHXX", Function(r) New ZHXX With {.MC = r(0).ToString()})
    End Function

    Public Function ShowGYS() As Collection
        Return Show("SELECT MC FROM GYS", Function(r) New GYS With {.MC = r(0).ToString()})
    End Function

    Public Function ShowEmployee() As Collection
        Return Show("SELECT EmployeeName FROM Employee", Function(r) New Employee With {.EmployeeName = r(0).ToString()})
    End Function

    Public Function ShowBM() As Collection
        Return Show("SELECT MC FROM BM", Function(r) New BM With {.MC = r(0).ToString()})
    End Function

    Public Function ShowCK() As Collection
        Return Show("SELECT MC FROM CK", Function(r) New CK With {.MC = r(0).ToString()})
    End Function

    ''' <summary>One item a row of sql, made by item.</summary>
    Private Function Show(ByVal sql As String, ByVal item As Func(Of IDataRecord, Object)) As Collection
        Dim col As New Collection
        Using connection As New NpgsqlConnection(drabeDexTableAdapter.ConnectionString)
            connection.Open()
            Using reader = New NpgsqlCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    col.Add(item(reader))
                End While
            End Using
        End Using
        Return col
    End Function
End Class

''' <summary>A payment method.</summary>
Public Class ZFFS
    Public Property MC As String
End Class

''' <summary>An account.</summary>
Public Class ZHXX
    Public Property MC As String
End Class

''' <summary>A supplier.</summary>
Public Class GYS
    Public Property MC As String
End Class

''' <summary>A department.</summary>
Public Class BM
    Public Property MC As String
End Class

''' <summary>A warehouse.</summary>
Public Class CK
    Public Property MC As String
End Class

''' <summary>An employee, listed by name.</summary>
Public Class Employee
    Public Property EmployeeName As String
End Class
