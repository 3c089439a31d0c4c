' Working replacement of the maker's customer (KMF) and product (SYOHN) master classes, written
' for this project from what FrmKMF_Out calls: they read MariaDB through MySqlConnector.
Imports MySqlConnector

Namespace clsKMF

    Public Class mclsKMF
        Public Structure Data
            Dim mintKAISYA As Integer
            Dim mlngCCD As Long
            Dim mstrNM As String
        End Structure

        Public mcnnMate As MySqlConnection
        Public mobjcommDB As New clsCommDB.mclsCommDB
        Public mudtKMF() As Data
        Public mDBTable As DataTable

        ''' <summary>Runs the given SELECT into mDBTable; False when it fails.</summary>
        Public Function fncSQL_DataTable_EXEC(ByVal strSQL As String) As Boolean
            Try
                mDBTable = New DataTable
                Using adp As New MySqlDataAdapter(strSQL, mcnnMate)
                    adp.Fill(mDBTable)
                End Using
                Return True
            Catch ex As Exception When TypeOf ex Is MySqlException OrElse TypeOf ex Is InvalidOperationException
                Return False
            End Try
        End Function

        ''' <summary>Reads the name of customer mudtKMF(0) (company and customer code); False when not read.</summary>
        Public Function fnc顧客_get() As Boolean
            Dim strNM As String = cls共通処理.mclsMaster.fncNM_Get(mcnnMate, "SELECT NM FROM KMF WHERE KAISYA = @KAISYA AND CCD = @CD",
                                                             mudtKMF(0).mintKAISYA, 0, mudtKMF(0).mlngCCD)
            If strNM Is Nothing Then Return False
            mudtKMF(0).mstrNM = strNM
            Return True
        End Function
    End Class

End Namespace

Namespace clsSYOHN

    Public Class mclsSYOHN
        Public Structure Data
            Dim mintKAISYA As Integer
            Dim mintTENPO As Integer
            Dim mlngCD As Long
            Dim mstrNM As String
        End Structure

        Public mcnnMate As MySqlConnection
        Public mobjcommDB As New clsCommDB.mclsCommDB
        Public mudtSYOHN() As Data

        ''' <summary>Reads the name of product mudtSYOHN(0) (company, store and product code); False when not read.</summary>
        Public Function fnc商品_get() As Boolean
            Dim strNM As String = cls共通処理.mclsMaster.fncNM_Get(mcnnMate, "SELECT NM FROM SYOHN WHERE KAISYA = @KAISYA AND TENPO = @TENPO AND CD = @CD",
                                                             mudtSYOHN(0).mintKAISYA, mudtSYOHN(0).mintTENPO, mudtSYOHN(0).mlngCD)
            If strNM Is Nothing Then Return False
            mudtSYOHN(0).mstrNM = strNM
            Return True
        End Function
    End Class

End Namespace
