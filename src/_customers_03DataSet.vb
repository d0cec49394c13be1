Imports Mono.Data.Sqlite

''' <summary>
''' The customers data set: one table, Customers, all text, CustID the key; the lengths are the
''' bound text boxes' MaxLength values.
''' </summary>
Public Class _customers_03DataSet
    Inherits DataSet

    Private Shared ReadOnly ColumnNames As String() = {"CustID", "LastName", "FirstName", "MiddleInit", "StreetAddress", "City", "State", "Zip", "Tele", "Fax"}
    Private Shared ReadOnly ColumnLengths As Integer() = {20, 20, 15, 1, 25, 15, 2, 10, 13, 13}

    Public ReadOnly Property Customers As DataTable

    Public Sub New()
        Customers = Tables.Add("Customers")
        For i As Integer = 0 To ColumnNames.Length - 1
            Customers.Columns.Add(ColumnNames(i), GetType(String)).MaxLength = ColumnLengths(i)
        Next
        Customers.PrimaryKey = {Customers.Columns("CustID")}
    End Sub

End Class

Namespace _customers_03DataSetTableAdapters

    ''' <summary>
    ''' Reads and writes the Customers table of customers_03.db (SQLite, in place of the Access
    ''' database), found in |DataDirectory|: the .exe's folder unless the AppDomain sets another.
    ''' </summary>
    Public Class CustomersTableAdapter

        Private Const ConnectionString As String = "Data Source=|DataDirectory|customers_03.db"
        Private Const SelectAll As String = "SELECT CustID, LastName, FirstName, MiddleInit, StreetAddress, City, State, Zip, Tele, Fax FROM Customers"

        Public Property ClearBeforeFill As Boolean

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return FillBy(dataTable, New SqliteCommand(SelectAll & " ORDER BY LastName"))
        End Function

        ''' <summary>
        ''' The last-name search: the customers whose last name equals the one given.
        ''' </summary>
        Public Function Load(ByVal dataTable As DataTable, ByVal lastName As String) As Integer
            Dim command As New SqliteCommand(SelectAll & " WHERE LastName = @LastName ORDER BY LastName")
            command.Parameters.AddWithValue("@LastName", lastName)
            Return FillBy(dataTable, command)
        End Function

        Public Function GetData() As DataTable
            Dim dataTable As DataTable = New _customers_03DataSet().Customers
            Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Optimistic concurrency: the command builder's UPDATE and DELETE match every original
        ''' value, so a row changed or deleted by someone else since it was read affects no row,
        ''' and the adapter raises DBConcurrencyException.
        ''' </summary>
        Public Function Update(ByVal dataTable As DataTable) As Integer
            Using adapter As New SqliteDataAdapter(SelectAll, ConnectionString), builder As New SqliteCommandBuilder(adapter)
                Return adapter.Update(dataTable)
            End Using
        End Function

        Private Function FillBy(ByVal dataTable As DataTable, ByVal command As SqliteCommand) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Using connection As New SqliteConnection(ConnectionString), adapter As New SqliteDataAdapter(command)
                command.Connection = connection
                Return adapter.Fill(dataTable)
            End Using
        End Function

    End Class

End Namespace
