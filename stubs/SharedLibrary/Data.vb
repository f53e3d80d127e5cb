' Stand-in for the data layer of the maker's SharedLibrary. It runs the module's SQL Server
' statements on PostgreSQL through Npgsql: "?" placeholders are bound in order, and
' "EXEC proc a, b" or a bare "proc 'a'" runs as "SELECT * FROM proc(a, b)".
Imports System.Text.RegularExpressions
Imports Npgsql

Namespace SharedLibrary

    Public Class ResultInfo
    End Class

    Friend Module SLDb
        Private ReadOnly gProcCall As New Regex("^\s*(?:EXEC(?:UTE)?\s+)?([A-Za-z_][A-Za-z0-9_.]*)(?:\s+(.*))?$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private ReadOnly gStatement As New Regex("^\s*(SELECT|INSERT|UPDATE|DELETE|WITH)\b", RegexOptions.IgnoreCase)

        ''' <summary>Rewrites a SQL Server call of a procedure as a PostgreSQL function call; binds "?" as @p1, @p2...</summary>
        Public Function Translate(ByVal pSql As String) As String
            Dim lSql As String = pSql.Trim()
            If Not gStatement.IsMatch(lSql) Then
                Dim m As Match = gProcCall.Match(lSql)
                If m.Success Then lSql = "SELECT * FROM " & m.Groups(1).Value & "(" & m.Groups(2).Value & ")"
            End If
            Return ReplaceMarks(lSql, Function(i) "@p" & (i + 1))
        End Function

        ''' <summary>Puts the replacement of each "?" outside quotes in its place, by the mark's index; Nothing keeps the mark.</summary>
        Public Function ReplaceMarks(ByVal pSql As String, ByVal pReplacement As Func(Of Integer, String)) As String
            Dim lOut As New System.Text.StringBuilder
            Dim lInQuote As Boolean, lIndex As Integer
            For Each c As Char In pSql
                If c = "'"c Then lInQuote = Not lInQuote
                Dim lText As String = If(c = "?"c AndAlso Not lInQuote, pReplacement(lIndex), Nothing)
                If lText Is Nothing Then
                    lOut.Append(c)
                Else
                    lOut.Append(lText)
                    lIndex += 1
                End If
            Next
            Return lOut.ToString()
        End Function

        Public Function Open() As NpgsqlConnection
            Dim lConnection As New NpgsqlConnection(SLSqlServer.ConnectionString)
            lConnection.Open()
            Return lConnection
        End Function

        Public Function Command(ByVal pConnection As NpgsqlConnection, ByVal pSql As String, ByVal pValues As IList) As NpgsqlCommand
            Dim lCommand As New NpgsqlCommand(Translate(pSql), pConnection)
            If pValues IsNot Nothing Then
                For i As Integer = 0 To pValues.Count - 1
                    lCommand.Parameters.Add(MakeParameter("p" & (i + 1), pValues(i)))
                Next
            End If
            Return lCommand
        End Function

        Public Function MakeParameter(ByVal pName As String, ByVal pValue As Object) As NpgsqlParameter
            If pValue Is Nothing OrElse IsDBNull(pValue) Then
                Return New NpgsqlParameter(pName, NpgsqlTypes.NpgsqlDbType.Unknown) With {.Value = DBNull.Value}
            ElseIf TypeOf pValue Is String Then
                Return New NpgsqlParameter(pName, NpgsqlTypes.NpgsqlDbType.Unknown) With {.Value = pValue}
            ElseIf TypeOf pValue Is DateTime Then
                Return New NpgsqlParameter(pName, NpgsqlTypes.NpgsqlDbType.Timestamp) With {.Value = pValue}
            End If
            Return New NpgsqlParameter(pName, pValue)
        End Function

        Public Function Fill(ByVal pSql As String, ByVal ParamArray pValues() As Object) As DataSet
            Using lConnection As NpgsqlConnection = Open()
                Return Fill(lConnection, pSql, pValues)
            End Using
        End Function

        Public Function Fill(ByVal pConnection As NpgsqlConnection, ByVal pSql As String, ByVal pValues As IList) As DataSet
            Dim lSet As New DataSet
            Using lCommand As NpgsqlCommand = Command(pConnection, pSql, pValues), lAdapter As New NpgsqlDataAdapter(lCommand)
                lAdapter.Fill(lSet)
            End Using
            If lSet.Tables.Count = 0 Then lSet.Tables.Add()
            Return lSet
        End Function

        Public Function Execute(ByVal pSql As String, ByVal ParamArray pValues() As Object) As Integer
            Using lConnection As NpgsqlConnection = Open(), lCommand As NpgsqlCommand = Command(lConnection, pSql, pValues)
                Return lCommand.ExecuteNonQuery()
            End Using
        End Function

        Public Function Literal(ByVal pValue As Object) As String
            If pValue Is Nothing OrElse IsDBNull(pValue) Then Return "NULL"
            If TypeOf pValue Is Boolean Then Return If(CBool(pValue), "true", "false")
            If TypeOf pValue Is DateTime Then Return "'" & CDate(pValue).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
            If TypeOf pValue Is String OrElse TypeOf pValue Is Guid OrElse TypeOf pValue Is Char Then Return "'" & pValue.ToString().Replace("'", "''") & "'"
            Return Convert.ToString(pValue, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Module

    Public Class SLSqlServer
        ''' <summary>The connection to the database; Sub Main sets it from the application's settings.</summary>
        Public Shared ConnectionString As String

        Public Class StoredProcedureResult
            Public DataSet As DataSet
        End Class

        Public Shared Function RunStoredProcedureEx(ByVal pName As String, ByVal pInTransaction As Boolean, ByVal ParamArray pArguments() As Object) As StoredProcedureResult
            Dim lMarks As String = String.Join(", ", Enumerable.Repeat("?", pArguments.Length))
            Return New StoredProcedureResult With {.DataSet = SLDb.Fill("SELECT * FROM " & pName & "(" & lMarks & ")", pArguments)}
        End Function
    End Class

    Public Class SLLookup
        Public Shared Function GetValue(ByVal pSql As String) As Object
            Dim lRow As DataRow = GetRow(pSql)
            If lRow Is Nothing Then Return Nothing
            Return lRow(0)
        End Function

        Public Shared Function GetRow(ByVal pSql As String) As DataRow
            Dim lTable As DataTable = SLDb.Fill(pSql).Tables(0)
            If lTable.Rows.Count = 0 Then Return Nothing
            Return lTable.Rows(0)
        End Function
    End Class

    Public Class SLDML
        Public Shared Function RunEx(ByVal pSql As String) As ResultInfo
            SLDb.Execute(pSql)
            Return New ResultInfo
        End Function
    End Class

    Public Class SLSql
        ''' <summary>Writes each value as a literal in place of the next "?".</summary>
        Public Shared Function AssignParameters(ByVal pSql As String, ByVal ParamArray pValues() As Object) As String
            Return SLDb.ReplaceMarks(pSql, Function(i) If(i < pValues.Length, SLDb.Literal(pValues(i)), Nothing))
        End Function
    End Class

    Public Class SLQuery
        Public Shared Function BuildSELECTStatment(ByVal pTable As String, ByVal pColumns() As String, ByVal pWhere As String, ByVal pOrderBy As String) As String
            Dim lSql As String = "SELECT " & String.Join(", ", pColumns) & " FROM " & pTable
            If Not String.IsNullOrEmpty(pWhere) Then lSql &= " WHERE " & pWhere
            If Not String.IsNullOrEmpty(pOrderBy) Then lSql &= " ORDER BY " & pOrderBy
            Return lSql
        End Function
    End Class

    Public Class SLDatabaseSideCommitter
        Public Enum DmlLockLevel
            NoLock
            TableLock
            LLOracleApplicationRow
        End Enum

        Public Property DeleteStoredProcedureName As String = ""
        Public Property SaveStoredProcedureName As String = ""
        Public Property TempTableName As String = ""
        Public Property InsertStatementLockLevel As DmlLockLevel

        Public Delegate Function CommitCall() As ResultInfo

        ''' <summary>Runs the call; a failure is shown to the user.</summary>
        Public Shared Function HandleDatabaseSideCommit(ByVal pCall As CommitCall) As ResultInfo
            Try
                Return pCall()
            Catch ex As Exception
                SLCommon.SLMsgBox(New DualStrings(ex.Message, ex.Message), MsgBoxStyle.Critical)
                Return New ResultInfo
            End Try
        End Function
    End Class

End Namespace
