''' <summary>
''' The business logic behind the service: reads the city names from the database named by the
''' DBService connection string.
''' </summary>
Public Class BusLogicClass

    ''' <summary>
    ''' Fills cityList from index 0 with the city names, one a slot in the table's order, until the
    ''' rows run out or the array is full; the slots it doesn't fill are left as they are.
    ''' </summary>
    Public Sub GetCityList(ByVal cityList() As String)
        Using conn As New MySqlConnection(ConfigurationManager.ConnectionStrings("DBService").ConnectionString)
            conn.Open()
            Using cmd As New MySqlCommand("SELECT Name FROM City ORDER BY Id", conn)
                Using reader As MySqlDataReader = cmd.ExecuteReader()
                    Dim i As Integer = 0
                    While i <= cityList.GetUpperBound(0) AndAlso reader.Read()
                        cityList(i) = reader.GetString(0)
                        i += 1
                    End While
                End Using
            End Using
        End Using
    End Sub

End Class
