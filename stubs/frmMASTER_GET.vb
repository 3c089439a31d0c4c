' Working replacement of the maker's master picker form (frmMASTER_GET), written for this
' project from what FrmKMF_Out calls: it lists the code and name of one master table of the
' company, read from MariaDB, and hands back the row the user chose. Also here: the password
' dialog (cls画面.frmPassWord) and the plain stand-in of the monitor detail form (Frmモニター明細).
Imports MySqlConnector

Namespace frmMASTER_GET

    Public Class frmMASTER_GET
        Inherits Form

        Public mcnnMate As MySqlConnection
        Public mobjCmn As New clsCommDB.mclsCommDB
        Public mstrCd As String = ""
        Public mstrNm As String = ""

        Private ReadOnly dgvList As New DataGridView

        Public Sub New()
            Text = "マスタ検索"
            ClientSize = New Size(420, 360)
            StartPosition = FormStartPosition.CenterScreen
            KeyPreview = True
            With dgvList
                .Dock = DockStyle.Fill
                .ReadOnly = True
                .AllowUserToAddRows = False
                .MultiSelect = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .RowHeadersVisible = False
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            End With
            Controls.Add(dgvList)
            AddHandler dgvList.CellDoubleClick, Sub() subSelect()
        End Sub

        ''' <summary>
        ''' Lists CD and NM of strTable (strCdColumn as its code) for company intKaisya and waits for
        ''' a choice: True with mstrCd and mstrNm set, False when cancelled.
        ''' </summary>
        Public Function pfcMaster_Get(ByVal strTable As String, ByVal strCdColumn As String, ByVal intKaisya As Integer) As Boolean
            Dim dtbList As New DataTable
            Using adp As New MySqlDataAdapter("SELECT " & strCdColumn & " AS CD, NM FROM " & strTable &
                                              " WHERE KAISYA = @KAISYA ORDER BY " & strCdColumn, mcnnMate)
                adp.SelectCommand.Parameters.AddWithValue("@KAISYA", intKaisya)
                adp.Fill(dtbList)
            End Using
            dgvList.DataSource = dtbList
            Return ShowDialog() = DialogResult.OK
        End Function

        Private Sub subSelect()
            If dgvList.CurrentRow Is Nothing Then Exit Sub
            mstrCd = dgvList.CurrentRow.Cells("CD").Value.ToString()
            mstrNm = dgvList.CurrentRow.Cells("NM").Value.ToString()
            DialogResult = DialogResult.OK
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                subSelect()
            ElseIf e.KeyCode = Keys.Escape Then
                DialogResult = DialogResult.Cancel
            End If
            MyBase.OnKeyDown(e)
        End Sub

    End Class

End Namespace

Namespace Frmモニター明細
    ''' <summary>Plain stand-in of the maker's monitor detail form: the customer screen only hands it the connection.</summary>
    Public Class Frmモニター明細
        Inherits Form
        Public gcnnMate As MySqlConnection
    End Class
End Namespace

Namespace cls画面
    ''' <summary>The password dialog: mintPassWord is the number the user typed, -1 for none.</summary>
    Public Class frmPassWord
        Inherits Form

        Public mintPassWord As Integer = -1
        Private ReadOnly txtPassWord As New NnsTextBox.NnsTextBox With {
            .NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER, .NnsMinValue = 0, .NnsMaxValue = Integer.MaxValue,
            .UseSystemPasswordChar = True, .Location = New Point(20, 40), .Width = 200}

        Public Sub New()
            Text = "パスワード"
            ClientSize = New Size(240, 110)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            Controls.Add(New Label With {.Text = "パスワードを入力してください。", .Location = New Point(20, 14), .AutoSize = True})
            Controls.Add(txtPassWord)
            Dim btnOK As New Button With {.Text = "OK", .Location = New Point(145, 72), .DialogResult = DialogResult.OK}
            Controls.Add(btnOK)
            AcceptButton = btnOK
        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            txtPassWord.Text = ""
            MyBase.OnShown(e)
        End Sub

        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            Dim intValue As Integer
            mintPassWord = If(Integer.TryParse(txtPassWord.Text, intValue), intValue, -1)
            MyBase.OnFormClosing(e)
        End Sub
    End Class
End Namespace
