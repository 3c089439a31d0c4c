' Working replacement of the maker's master classes (store, category, department, supplier,
' maker, class, staff, register and name masters, and the system class), written for this
' project from what FrmKMF_Out calls: each reads its MariaDB table for one company into the
' DataTable the form hands it.
Imports MySqlConnector

Namespace cls共通処理

    Public MustInherit Class mclsMaster
        Public mcnnMate As MySqlConnection
        Public mobjcommDB As New clsCommDB.mclsCommDB
        Public mintKAISYA As Integer

        ''' <summary>SELECT naming the DataTable's columns, with @KAISYA for the company.</summary>
        Protected MustOverride ReadOnly Property mstrSQL As String

        ''' <summary>Adds the company's rows to dtbTable, column by column name.</summary>
        Public Function fncSQL_DataTable_Index_Get(ByVal dtbTable As DataTable) As Boolean
            Using cmd As New MySqlCommand(mstrSQL, mcnnMate)
                cmd.Parameters.AddWithValue("@KAISYA", mintKAISYA)
                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    While rdr.Read()
                        Dim drwRow As DataRow = dtbTable.NewRow()
                        For Each dtcColumn As DataColumn In dtbTable.Columns
                            drwRow(dtcColumn) = rdr(dtcColumn.ColumnName)
                        Next
                        dtbTable.Rows.Add(drwRow)
                    End While
                End Using
            End Using
            Return True
        End Function

        ''' <summary>The name NM that strSQL reads by @KAISYA, @TENPO and @CD; Nothing when it is not read.</summary>
        Friend Shared Function fncNM_Get(ByVal cnnMate As MySqlConnection, ByVal strSQL As String,
                                         ByVal intKaisya As Integer, ByVal intTenpo As Integer, ByVal lngCD As Long) As String
            Try
                Using cmd As New MySqlCommand(strSQL, cnnMate)
                    cmd.Parameters.AddWithValue("@KAISYA", intKaisya)
                    cmd.Parameters.AddWithValue("@TENPO", intTenpo)
                    cmd.Parameters.AddWithValue("@CD", lngCD)
                    Dim objNM As Object = cmd.ExecuteScalar()
                    If objNM Is Nothing Then Return Nothing
                    Return If(IsDBNull(objNM), "", CStr(objNM))
                End Using
            Catch ex As Exception When TypeOf ex Is MySqlException OrElse TypeOf ex Is InvalidOperationException
                Return Nothing
            End Try
        End Function
    End Class

End Namespace

Namespace clsTENPO
    Public Class mclsTENPO : Inherits cls共通処理.mclsMaster
        Protected Overrides ReadOnly Property mstrSQL As String = "SELECT CD, NM FROM TENPO WHERE KAISYA = @KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsDBNRI
    Public Class mclsDBNRI : Inherits cls共通処理.mclsMaster
        Protected Overrides ReadOnly Property mstrSQL As String = "SELECT CD, NM FROM DBNRI WHERE KAISYA = @KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsBUNRI
    Public Class mclsBUNRI : Inherits cls共通処理.mclsMaster
        Protected Overrides ReadOnly Property mstrSQL As String = "SELECT CD, NM FROM BUNRI WHERE KAISYA = @KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsBUMON
    Public Class mclsBUMON : Inherits cls共通処理.mclsMaster
        Protected Overrides ReadOnly Property mstrSQL As String = "SELECT CD, NM FROM BUMON WHERE KAISYA = @KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsSIIRE
    Public Class mclsSIIRE : Inherits cls共通処理.mclsMaster
        Protected Overrides ReadOnly Property mstrSQL As String = "SELECT CD, NM FROM SIIRE WHERE KAISYA = @KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsMAKER
    Public Class mclsMAKER : Inherits cls共通処理.mclsMaster
        Protected Overrides ReadOnly Property mstrSQL As String = "SELECT CD, NM FROM MAKER WHERE KAISYA = @KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsCLASS
    Public Class mclsCLASS : Inherits cls共通処理.mclsMaster
        Protected Overrides ReadOnly Property mstrSQL As String = "SELECT CD, NM FROM CLASS WHERE KAISYA = @KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsTANTO
    Public Class mclsTANTO : Inherits cls共通処理.mclsMaster
        Protected Overrides ReadOnly Property mstrSQL As String = "SELECT CD, NM FROM TANTO WHERE KAISYA = @KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsREGMF
    Public Class mclsREGMF : Inherits cls共通処理.mclsMaster
        Protected Overrides ReadOnly Property mstrSQL As String = "SELECT TENPO, CD, NM FROM REGMF WHERE KAISYA = @KAISYA ORDER BY TENPO, CD"
    End Class
End Namespace

Namespace clsSNAME
    Public Class mclsSNAME : Inherits cls共通処理.mclsMaster
        Protected Overrides ReadOnly Property mstrSQL As String = "SELECT MAIN, SUB, NM FROM SNAME WHERE KAISYA = @KAISYA ORDER BY MAIN, SUB"
    End Class
End Namespace

Namespace clsSYSTM
    ''' <summary>The system class: the form only hands it the connection and log settings.</summary>
    Public Class mclsSYSTM
        Public mcnnMate As MySqlConnection
        Public mobjcommDB As New clsCommDB.mclsCommDB
    End Class
End Namespace
