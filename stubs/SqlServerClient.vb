' Stand-in for the System.Data.OleDb and System.Data.SqlClient classes that the program calls
' (Mono's OleDb throws NotImplementedException, its SqlClient speaks only SQL Server's protocol).
' Declared in source, these bind before the framework's types of the same names; the work is
' handed on to MySqlConnector and the MariaDB that stands in for SQL Server.
Imports System.ComponentModel
Imports System.Data.Common
Imports MySqlConnector

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        VarChar = 200
        VarBinary = 204
    End Enum

    Public Class OleDbConnection
        Inherits Component
        Public Property ConnectionString() As String

        ' Takes Data Source, Initial Catalog, User ID and Password from either keyword format.
        Friend Function Open() As MySqlConnection
            Dim given As New DbConnectionStringBuilder()
            given.ConnectionString = ConnectionString
            Dim b As New MySqlConnectionStringBuilder()
            b.Server = CStr(given("Data Source"))
            b.Database = CStr(given("Initial Catalog"))
            b.UserID = CStr(given("User ID"))
            b.Password = CStr(given("Password"))
            Dim c As New MySqlConnection(b.ConnectionString)
            c.Open()
            Return c
        End Function
    End Class

    ' The type is not passed on: MariaDB takes each value as it is.
    Public Class OleDbParameter
        Public ParameterName As String
        Public Direction As ParameterDirection = ParameterDirection.Input
        Public SourceColumn As String
        Public SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Value As Object

        Public Sub New(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer)
            ParameterName = name
        End Sub

        Public Sub New(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Me.New(name, type, size)
            Me.SourceColumn = sourceColumn
        End Sub

        Public Sub New(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Me.New(name, type, size, sourceColumn)
            Me.Direction = direction
            Me.SourceVersion = sourceVersion
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits Component
        Public Property CommandText() As String
        Public Property CommandType() As CommandType = CommandType.Text
        Public Property Connection() As OleDbConnection
        Public ReadOnly Parameters As New List(Of OleDbParameter)

        ' SQL Server's [name] quoting becomes MariaDB's `name`; a procedure has no return value there.
        Friend Function OnServer(ByVal c As MySqlConnection) As MySqlCommand
            Dim m As New MySqlCommand(CommandText.Replace("["c, "`"c).Replace("]"c, "`"c), c)
            m.CommandType = CommandType
            m.UpdatedRowSource = UpdateRowSource.Both
            For Each p As OleDbParameter In Parameters
                If p.Direction <> ParameterDirection.ReturnValue Then
                    Dim mp As New MySqlParameter(p.ParameterName, If(p.Value, DBNull.Value))
                    mp.SourceColumn = p.SourceColumn
                    mp.SourceVersion = p.SourceVersion
                    m.Parameters.Add(mp)
                End If
            Next
            Return m
        End Function
    End Class

    ' Fill and Update are DbDataAdapter's own, run on the commands as MariaDB takes them.
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter
        Public Shadows Property SelectCommand() As OleDbCommand
        Public Shadows Property InsertCommand() As OleDbCommand
        Public Shadows Property UpdateCommand() As OleDbCommand
        Public Shadows Property DeleteCommand() As OleDbCommand

        Public Overloads Function Fill(ByVal dataTable As DataTable) As Integer
            Using c As MySqlConnection = SelectCommand.Connection.Open()
                MyBase.SelectCommand = SelectCommand.OnServer(c)
                Return MyBase.Fill(dataTable)
            End Using
        End Function

        Public Overloads Function Update(ByVal dataTable As DataTable) As Integer
            Using c As MySqlConnection = SelectCommand.Connection.Open()
                MyBase.InsertCommand = InsertCommand.OnServer(c)
                MyBase.UpdateCommand = UpdateCommand.OnServer(c)
                MyBase.DeleteCommand = DeleteCommand.OnServer(c)
                Return MyBase.Update(dataTable)
            End Using
        End Function
    End Class

End Namespace

Namespace Global.System.Data.SqlClient

    Public Class SqlConnection
        Inherits OleDb.OleDbConnection
    End Class

    Public Class SqlParameter
        Inherits OleDb.OleDbParameter
        Public Sub New(ByVal name As String, ByVal type As SqlDbType, ByVal size As Integer)
            MyBase.New(name, OleDb.OleDbType.VarChar, size)
        End Sub
    End Class

    Public Class SqlCommand
        Inherits OleDb.OleDbCommand
    End Class

    Public Class SqlDataAdapter
        Inherits OleDb.OleDbDataAdapter
    End Class

End Namespace
