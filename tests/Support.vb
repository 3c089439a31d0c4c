Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports MySqlConnector

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The test database kmf_test, the settings file that points the program at it, and the program's globals.</summary>
Public Module TestDB

    Public Const CONNECTION As String = "Server=localhost;User ID=kmf;Password=kmf;Database=kmf_test;CharSet=utf8mb4"
    Public ReadOnly OutDir As String = AppDomain.CurrentDomain.BaseDirectory

    Public Function Exec(sql As String, ParamArray values() As Object) As Object
        Using cnn As New MySqlConnection(CONNECTION)
            cnn.Open()
            Using cmd As New MySqlCommand(sql, cnn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Empty tables but MSG, staff 1 and two stores, and the settings with the shipped screen definition.</summary>
    Public Sub Reset(Optional kmfXml As String = Nothing)
        For Each table As String In {"KMF", "TENPO", "DBNRI", "BUNRI", "BUMON", "SIIRE", "MAKER", "CLASS", "TANTO", "REGMF", "SNAME", "SYOHN"}
            Exec("DELETE FROM " & table)
        Next
        Exec("INSERT INTO TANTO VALUES (1, 1, '山田 太郎'), (1, 2, '佐藤 次郎')")
        Exec("INSERT INTO TENPO VALUES (1, 1, '本店'), (1, 2, '駅前店')")
        Dim sysDir As String = OutDir
        If kmfXml IsNot Nothing Then
            sysDir = IO.Path.Combine(IO.Path.GetTempPath(), "kmf_sys")
            IO.Directory.CreateDirectory(IO.Path.Combine(sysDir, "INI"))
            IO.File.WriteAllText(IO.Path.Combine(sysDir, "INI", "KMF_Out.xml"), kmfXml, Text.Encoding.GetEncoding("Shift_JIS"))
        End If
        IO.File.WriteAllText(IO.Path.Combine(OutDir, "INI", "CommDB.xml"),
            "<CommDB><XmlDBUser>kmf</XmlDBUser><XmlDBPassword>kmf</XmlDBPassword><XmlDBName>kmf_test</XmlDBName>" &
            "<XmlSYS_TYPE>1</XmlSYS_TYPE><XmlSYSTEM_DIR>" & sysDir.TrimEnd("/"c) & "</XmlSYSTEM_DIR>" &
            "<Xml会社>1</Xml会社><Xml担当者>1</Xml担当者>" &
            "<XmlCSV_WRITE_PATH>/tmp</XmlCSV_WRITE_PATH><XmlPDF_PATH>/tmp</XmlPDF_PATH><Xmlプリンター>KMF_PDF</Xmlプリンター></CommDB>")
        'マスタ表は一度だけ読まれるので、空にして次の画面に読み直させる
        For Each name As String In {"gdtbTenpo", "gdtbDbnri", "gdtbBunri", "gdtbBumon", "gdtbSiire", "gdtbMaker", "gdtbClass", "gdtbTanto", "gdtbRegmf", "gdtbSname"}
            SetGlobal(name, New DataTable)
        Next
    End Sub

    ''' <summary>The shipped screen definition with the customer range From to To.</summary>
    Public Function ScreenWithRange(from As Long, [to] As Long) As String
        Dim xml As String = IO.File.ReadAllText(IO.Path.Combine(OutDir, "INI", "KMF_Out.xml"), Text.Encoding.GetEncoding("Shift_JIS"))
        Return xml.Replace(",1,0,9999999999999,13,0,顧客コード", ",1," & from & "," & [to] & ",13,0,顧客コード")
    End Function

    ''' <summary>Shows a hidden item of the screen definition xml on row y, tab index index, with its master lookup.</summary>
    Public Function ShowItem(xml As String, tag As String, y As Integer, index As Integer) As String
        Return xml.Replace(">" & tag & "," & tag & ",0,0,0,0,0,1,0,", ">" & tag & "," & tag & ",1,0,10," & y & "," & index & ",1,1,")
    End Function

    Public Sub AddCustomer(ccd As Long, nm As String, Optional kana As String = "", Optional kaisya As Integer = 1)
        Exec("INSERT INTO KMF (KAISYA, CCD, CD, NM, KANA, TEL, ZIPCD, ADDR1, NYUKAI) VALUES (@p0, @p1, @p1, @p2, @p3, '03-1234-5678', '100-0001', '東京都千代田区', 20240401)",
             kaisya, ccd, nm, kana)
    End Sub

    Private ReadOnly ModuleType As Type = GetType(FrmKMF_Out.mFrmKMF_Out).Assembly.GetType("FrmKMF_Out.ModKMF_Out_Main")

    Public Function GetGlobal(name As String) As Object
        Return ModuleType.GetField(name).GetValue(Nothing)
    End Function

    Public Sub SetGlobal(name As String, value As Object)
        ModuleType.GetField(name).SetValue(Nothing, value)
    End Sub

    ''' <summary>The program's Sub Main, which returns when its screen closes.</summary>
    Public Sub RunMain()
        ModuleType.GetMethod("Main").Invoke(Nothing, Nothing)
    End Sub

End Module

''' <summary>All forms run on one long-lived UI thread, as the program's own forms do.</summary>
Public Module UI

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                For Each job As Action In Work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Visible).ToList()
                                 f.Dispose()
                             Next
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Runs the message loop until done() or the time is up.</summary>
    Public Function Pump(done As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        While Not done()
            If Date.Now > limit Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return True
    End Function

    Public Sub Pump(milliseconds As Integer)
        Dim limit As Date = Date.Now.AddMilliseconds(milliseconds)
        Pump(Function() Date.Now > limit)
    End Sub

    ''' <summary>A modal dialog is still open: the program waits in its loop.</summary>
    Public Function ModalOpen() As Boolean
        Return Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal AndAlso f.Visible)
    End Function

    Public Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    Public Function Call_(target As Object, method As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Public Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target)
    End Function

End Module

''' <summary>Starts and drives the screen as a user does: Sub Main's start, then the function keys.</summary>
Public Module Screen

    ''' <summary>The stand-alone start of Sub Main, with the message loop run until the start search is over.</summary>
    Public Function Start(dlg As Dialogs) As FrmKMF_Out.mFrmKMF_Out
        Dim frm As New FrmKMF_Out.mFrmKMF_Out
        frm.CommDB = New clsCommDB.mclsCommDB
        Dim shown As Boolean
        AddHandler frm.Shown, Sub() shown = True
        frm.Show()
        Assert.True(Pump(Function() shown AndAlso Not ModalOpen() AndAlso dlg.Quiet > 300))
        Return frm
    End Function

    ''' <summary>Presses function key n on the screen's panel and waits until its dialogs are answered.</summary>
    Public Sub Press(frm As Form, n As Integer, dlg As Dialogs)
        Find(Of cntFkeyPanel86.cntFkeyPanel86)(frm, "CntFP").cntFkey_Down_Chk(n)
        Assert.True(Pump(Function() Not ModalOpen() AndAlso dlg.Quiet > 300))
    End Sub

    ''' <summary>A key pressed in control c, through its window procedure: the form's KeyDown (KeyPreview), then the control's.</summary>
    Public Sub KeyDown(c As Control, key As Keys)
        Dim m As Message = Message.Create(c.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {m})
        Pump(200)
    End Sub

    ''' <summary>Moves the cursor to control c, so that the control that had it is left.</summary>
    Public Sub FocusTo(c As Control)
        c.Focus()
        Pump(200)
    End Sub

    ''' <summary>Chooses the row whose code is cd in the open master picker and presses Enter; Nothing presses Escape.</summary>
    Public Sub Pick(picker As Form, cd As String)
        Dim grid As DataGridView = picker.Controls.OfType(Of DataGridView).Single()
        If cd IsNot Nothing Then
            grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("CD").Value.ToString() = cd).Cells(1)
        End If
        KeyDown(grid, If(cd Is Nothing, Keys.Escape, Keys.Enter))
    End Sub

    ''' <summary>The customer codes in the grid, in its order.</summary>
    Public Function GridCodes(frm As Form) As Long()
        Return Find(Of DataGridView)(frm, "dgvBody").Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("CCD").Value)).ToArray()
    End Function

    ''' <summary>The labels of the enabled keys of the panel's row.</summary>
    Public Function EnabledKeys(frm As Form) As String
        Return String.Join("|", From i In Enumerable.Range(1, 12) Let k = Find(Of Label)(frm, "lblKey" & i) Where k.Enabled Select k.Text.Replace(vbCrLf, " "))
    End Function

End Module

''' <summary>
''' Answers the modal dialogs the program opens, from a timer that runs inside their message loop:
''' message boxes are recorded and answered with MsgAnswer, other dialogs go to OnDialog.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public MsgAnswer As DialogResult = DialogResult.OK
    Public OnDialog As Action(Of Form)
    Private ReadOnly tmr As New System.Windows.Forms.Timer With {.Interval = 50}
    Private ReadOnly handled As New HashSet(Of Form)

    Public Sub New(Optional onDialog As Action(Of Form) = Nothing)
        Me.OnDialog = onDialog
        AddHandler tmr.Tick, AddressOf Tick
        tmr.Start()
    End Sub

    Private lastAnswer As Date = Date.Now

    ''' <summary>Milliseconds since the last dialog was answered, so that its loop has ended.</summary>
    Public ReadOnly Property Quiet As Double
        Get
            Return (Date.Now - lastAnswer).TotalMilliseconds
        End Get
    End Property

    Private Sub Tick(sender As Object, e As EventArgs)
        handled.RemoveWhere(Function(f) f.IsDisposed OrElse Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse handled.Contains(f) Then Continue For
            handled.Add(f)
            lastAnswer = Date.Now
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim answer As DialogResult = MsgAnswer
                If answer = DialogResult.OK AndAlso CType(Field(f, "msgbox_buttons"), MessageBoxButtons) = MessageBoxButtons.YesNo Then answer = DialogResult.Yes
                f.DialogResult = answer
            ElseIf OnDialog IsNot Nothing Then
                OnDialog(f)
            End If
        Next
    End Sub

    ''' <summary>Types fileName into the open save dialog and presses Save.</summary>
    Public Shared Sub SaveAs(dialogForm As Form, fileName As String)
        Dim dlg As Object = Field(dialogForm, "owner")
        Dim fd As Type = GetType(FileDialog)
        CType(fd.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg), ComboBox).Text = fileName
        fd.GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, {Nothing, EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub

End Class
