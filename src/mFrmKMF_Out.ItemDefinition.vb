' Copies one already-split item-definition record into the entry of the shared gudt項目Data array at
' the index the caller passes, converting numeric columns as it goes.
Imports FrmKMF_Out.ModKMF_Out_Main
Imports cls画面, cntFkeyPanel86
Imports cls共通処理
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

#Region "コンスト"

    Private Const C_レジ番号 As Integer = 15
    Private Const C_区分 As Integer = 18

#End Region

    ''' <summary>
    ''' Element 0 is never read; a record with more than one element must have at least 19 elements,
    ''' and its numeric columns must convert with CInt or CLng, or the call throws.
    ''' </summary>
    Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)

        With gudt項目Data(intI) '格納場所決定   

            If strData.Length > 1 Then                          '配列に２つ以上の要素があればデータをGUDに格納
                .mstrName = strData(1)
                .mintFlag = CInt(strData(2))
                .mintKey = CInt(strData(3))
                .mintPosX = CInt(strData(4))
                .mintPosY = CInt(strData(5))
                .mintIndex = CInt(strData(6))
                .mintTabStop = CInt(strData(7))
                .mintHome = CInt(strData(8))
                .mintOrder = CInt(strData(9))
                .mintNoteFlag = CInt(strData(10))
                .mstrNoteContents = strData(11)
                .mintToTxtFlag = CInt(strData(12))
                ' Columns 13 and 14 are read as Long, not Integer.
                .mlngInitFrom = CLng(strData(13))
                .mlngInitTo = CLng(strData(14))
                .mintNnsMaxByte = CInt(strData(15))
                .mintCopyFlag = CInt(strData(16))
                .mstrMemo1 = (strData(17))
                .mstrMemo2 = strData(18)
            Else
                ' A one-element record only sets the flag to 0; every other field keeps whatever
                ' value it already had.
                .mintFlag = 0
            End If

        End With

    End Sub




End Class
