Friend Module Module1

    Sub Main()

        'Connect to the database
        Dim connectionstring As String
        Dim command As System.Data.OleDb.OleDbCommand ' creates an Sql command
        Dim connection As System.Data.OleDb.OleDbConnection
        connectionstring = "Provider=SQLOLEDB;Data Source=localhost;Integrated Security=SSPI;Initial Catalog=northwindCS"
        ' Create the connection instance.
        connection = New System.Data.OleDb.OleDbConnection(connectionstring)
        command = connection.CreateCommand
        command.CommandText = "SELECT 雇员ID, 姓氏, 名字, 地址, 家庭电话 FROM  雇员"
        connection.Open() ' opens connection to database
        Dim myreader As System.Data.OleDb.OleDbDataReader 'OleDbDataReader
        Try
            'Get the data.

            myreader = command.ExecuteReader
            ' Print the data.
            While myreader.Read
                ' Ordinals 0 to 3 follow the SELECT column order, and the home phone at
                ' ordinal 4 is never printed. GetString throws on a NULL value, so one NULL
                ' surname, given name or address ends the loop in the Catch.
                Console.WriteLine(vbTab & "{0}" & vbTab & "{1}" & vbTab & "{2}" & vbTab & "{3}", myreader.GetInt32(0), myreader.GetString(1), myreader.GetString(2), myreader.GetString(3))

            End While
            myreader.Close()        ' Close the DataReader and Connection
            connection.Close()
        Catch myException As Exception
            ' Display the error.
            Console.WriteLine(myException.Message)
        End Try

        ' Keeps the console window open until input arrives.
        System.Console.Read()
    End Sub

End Module
