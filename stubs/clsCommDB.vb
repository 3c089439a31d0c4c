' Working replacement of the maker's common database library (clsCommDB), written for this
' project from what FrmKMF_Out calls: it reads the settings file INI\CommDB.xml beside the
' program, opens the MariaDB connection through MySqlConnector, reads the server date and the
' message table MSG, and asks for output files with a save dialog.
Imports System.IO
Imports System.Xml.Serialization
Imports MySqlConnector

Namespace clsCommDB

    ''' <summary>The settings file INI\CommDB.xml: database, system and Xml初期設定 values.</summary>
    <XmlRoot("CommDB")>
    Public Class Xml初期設定Data
        Public XmlDBHost As String = "localhost"
        Public XmlDBPort As Integer = 3306
        Public XmlDBUser As String = ""
        Public XmlDBPassword As String = ""
        Public XmlDBName As String = ""
        Public XmlSYS_TYPE As Integer
        Public XmlSYSTEM_DIR As String = ""
        Public Xml会社 As Integer
        Public Xml店舗 As Integer
        Public Xml名称 As String = ""
        Public Xml端末 As Integer
        Public Xml端末名称 As String = ""
        Public Xml担当者 As Long
        Public Xml複数起動 As Integer
        Public Xmlオラクル As String = ""
        Public XmlCSV_READ_PATH As String = ""
        Public XmlCSV_READ_PATHLast As String = ""
        Public XmlCSV_READ_Last As Integer
        Public XmlCSV_WRITE_PATH As String = ""
        Public XmlCSV_WRITE_PATHLast As String = ""
        Public XmlCSV_WRITE_Last As Integer
        Public XmlEXCEL_PATH As String = ""
        Public XmlPDF_PATH As String = ""
        Public XmlLOG_PATH As String = ""
        Public XmlLOG As String = ""
        Public Xml端末Level As Integer
        Public Xml担当Level As Integer
        Public XmlメンテMode As Integer
        Public Xml実行チェック As Boolean
        ''' <summary>No password is built in: without the element nothing a user types matches.</summary>
        Public XmlSuperPassWord As Integer = Integer.MinValue
        Public XmlPrintNo As Integer
        Public Xml検索 As Integer
        Public Xml処理店舗 As Integer
        Public Xmlプリンター As String = ""
        Public XmlTotalPage As Integer
    End Class

    Public Class mclsCommDB

        Public mcnnMate As New MySqlConnection()
        Public mstrPATH As String = ""
        Public mstrLOG_Path As String = ""
        Public mstrMs_Log As String = ""
        Public gintSYS_TYPE As Integer
        Public mstrSYSTEM_DIR As String = ""
        Public Xml初期設定 As New Xml初期設定Data

        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer

        Public mstrMsg_1 As String = ""
        Public mstrMsg_2 As String = ""

        Public mstrCSV_Write_Title As String = ""
        Public mstrCSV_Write_Path As String = ""
        Public mstrCSV_Write_Name As String = ""
        Public mstrCSV_Write_Filter As String = ""
        Public mstrCSV_Write_Filter_Chk As String = ""
        Public mstrCSV_Write_File_Name As String = ""
        Public mintCSV_Write_Status As Integer

        Public Const C_SETTING_FILE As String = "\INI\CommDB.xml"

        ''' <summary>Reads the settings file in the program's folder; False when it is missing or broken.</summary>
        Public Function pfc共通開始(ByVal objArg As Object) As Boolean
            Try
                Using srReader As New StreamReader(AppDomain.CurrentDomain.BaseDirectory & C_SETTING_FILE)
                    Xml初期設定 = CType(New XmlSerializer(GetType(Xml初期設定Data)).Deserialize(srReader), Xml初期設定Data)
                End Using
            Catch ex As Exception
                Return False
            End Try
            gintSYS_TYPE = Xml初期設定.XmlSYS_TYPE
            mstrSYSTEM_DIR = Xml初期設定.XmlSYSTEM_DIR
            mstrLOG_Path = Xml初期設定.XmlLOG_PATH
            mstrMs_Log = Xml初期設定.XmlLOG
            Return True
        End Function

        Public Function pfcDBOpen() As Boolean
            Dim csb As New MySqlConnectionStringBuilder()
            With Xml初期設定
                csb.Server = .XmlDBHost
                csb.Port = CUInt(.XmlDBPort)
                csb.UserID = .XmlDBUser
                csb.Password = .XmlDBPassword
                csb.Database = .XmlDBName
            End With
            csb.CharacterSet = "utf8mb4"
            Try
                If mcnnMate.State <> ConnectionState.Closed Then mcnnMate.Close()
                mcnnMate.ConnectionString = csb.ConnectionString
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>The server's date as yyyymmdd and time as hhmmss.</summary>
        Public Sub pfcGetSysdate()
            Using cmd As New MySqlCommand("SELECT NOW()", mcnnMate)
                Dim dtmNow As DateTime = CDate(cmd.ExecuteScalar())
                mintSYSDATE = CInt(dtmNow.ToString("yyyyMMdd"))
                mintSYSDATE_Time = CInt(dtmNow.ToString("HHmmss"))
            End Using
        End Sub

        ''' <summary>Reads messages intNo1 and intNo2 (0: none) from MSG; True when all were found.</summary>
        Public Function FncGET_MSG(ByVal intNo1 As Integer, ByVal intNo2 As Integer) As Boolean
            mstrMsg_1 = ""
            mstrMsg_2 = ""
            Dim strMsg As String = fncMsg(intNo1)
            If strMsg Is Nothing Then Return False
            mstrMsg_1 = strMsg
            If intNo2 = 0 Then Return True
            strMsg = fncMsg(intNo2)
            If strMsg Is Nothing Then Return False
            mstrMsg_2 = strMsg
            Return True
        End Function

        Private Function fncMsg(ByVal intNo As Integer) As String
            Try
                Using cmd As New MySqlCommand("SELECT MSG FROM MSG WHERE NO = @NO", mcnnMate)
                    cmd.Parameters.AddWithValue("@NO", intNo)
                    Dim objMsg As Object = cmd.ExecuteScalar()
                    If objMsg Is Nothing OrElse IsDBNull(objMsg) Then Return Nothing
                    Return CStr(objMsg)
                End Using
            Catch ex As Exception When TypeOf ex Is MySqlException OrElse TypeOf ex Is InvalidOperationException
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Asks for the output file. Status 0: chosen with the expected extension, 1: cancelled,
        ''' 2: chosen with another extension (choose again).
        ''' </summary>
        Public Sub pfcCSV_Write_Main()
            mstrCSV_Write_File_Name = ""
            Using dlg As New SaveFileDialog()
                dlg.Title = mstrCSV_Write_Title
                dlg.InitialDirectory = mstrCSV_Write_Path
                dlg.FileName = mstrCSV_Write_Name
                dlg.Filter = mstrCSV_Write_Filter
                dlg.OverwritePrompt = False
                If dlg.ShowDialog() <> DialogResult.OK Then
                    mintCSV_Write_Status = 1
                ElseIf String.Compare(Path.GetExtension(dlg.FileName), mstrCSV_Write_Filter_Chk, True) <> 0 Then
                    mintCSV_Write_Status = 2
                Else
                    mstrCSV_Write_File_Name = dlg.FileName
                    mintCSV_Write_Status = 0
                End If
            End Using
        End Sub

    End Class

End Namespace
