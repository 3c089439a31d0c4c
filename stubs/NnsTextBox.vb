' Working replacement of the maker's input text box (NnsTextBox), written for this project from
' the Nns… properties the form's designer files set: it refuses the keys its input kind forbids
' and keeps NnsErrValue True while its text breaks its settings.
Imports System.Text

Namespace NnsTextBox

    Public Class NnsTextBox
        Inherits TextBox

        ''' <summary>Input kind. Codes 1 (digits), 2 (date) and 7 (time) are what the designer files use.</summary>
        Public Enum USE_MODE As Short
            NORMAL = 0
            NUMBER = 1
            DATE_SLA = 2
            数値 = 3
            NUM_ONLY = 4
            半角数字 = 5
            日付 = 6
            時刻 = 7
            日付_年月 = 8
            日付年度付き = 9
            ZENKAKU_WITH_HIRAKANA = 10
        End Enum

        ''' <summary>Characters a NORMAL or ZENKAKU_WITH_HIRAKANA box takes.</summary>
        Public Enum CHAR_MODE As Short
            NORMAL = 0
            半角英数 = 1
            全角のみ = 2
            KANJI = 3
        End Enum

        Private Shared ReadOnly Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")

        Public Property NnsCharMode As CHAR_MODE = CHAR_MODE.NORMAL
        Public Property NnsDecimal As Integer
        Public Property NnsDefault As String = ""
        Public Property NnsErrValue As Boolean
        Public Property NnsExitCheck As Boolean = True
        Public Property NnsFormat As String = ""
        Public Property NnsMaxByte As Integer
        Public Property NnsMaxValue As Decimal = Decimal.MaxValue
        Public Property NnsMinValue As Decimal = Decimal.MinValue
        Public Property NnsMode As USE_MODE = USE_MODE.NORMAL
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean
        ''' <summary>Comma list of the only values taken, e.g. "0,1"; empty: any.</summary>
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean
        Public Property Nnsﾏｲﾅｽ As Boolean

        Private ReadOnly Property mblnTextMode As Boolean
            Get
                Return NnsMode = USE_MODE.NORMAL OrElse NnsMode = USE_MODE.ZENKAKU_WITH_HIRAKANA
            End Get
        End Property

        ''' <summary>Number of date or time digits the mode takes: yyyymmdd 8, yyyymm 6, hhmm 4; 0 for others.</summary>
        Private ReadOnly Property mintDateDigits As Integer
            Get
                Select Case NnsMode
                    Case USE_MODE.DATE_SLA, USE_MODE.日付, USE_MODE.日付年度付き
                        Return 8
                    Case USE_MODE.日付_年月
                        Return 6
                    Case USE_MODE.時刻
                        Return 4
                    Case Else
                        Return 0
                End Select
            End Get
        End Property

        Private Function fncCharAllowed(ByVal chrKey As Char) As Boolean
            If mblnTextMode Then
                Select Case NnsCharMode
                    Case CHAR_MODE.半角英数
                        Return chrKey < ChrW(128) AndAlso Char.IsLetterOrDigit(chrKey)
                    Case CHAR_MODE.全角のみ, CHAR_MODE.KANJI
                        Return Shift_JIS.GetByteCount(chrKey.ToString()) = 2
                End Select
                Return True
            End If
            If chrKey >= "0"c AndAlso chrKey <= "9"c Then Return True
            If mintDateDigits > 0 Then Return chrKey = "/"c OrElse chrKey = ":"c
            If chrKey = "-"c Then Return Nnsﾏｲﾅｽ
            If chrKey = "."c Then Return NnsDecimal > 0
            Return chrKey = ","c
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) Then
                Dim strNew As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, e.KeyChar)
                If Not fncCharAllowed(e.KeyChar) OrElse (NnsMaxByte > 0 AndAlso Shift_JIS.GetByteCount(strNew) > NnsMaxByte) Then
                    e.Handled = True
                    Return
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter AndAlso NnsNextFocus AndAlso FindForm() IsNot Nothing Then
                e.Handled = True
                e.SuppressKeyPress = True
                FindForm().SelectNextControl(Me, True, True, True, True)
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            NnsErrValue = Not fncTextValid(Text)
            MyBase.OnTextChanged(e)
        End Sub

        ''' <summary>Whether strText keeps every rule of the box; an empty text does.</summary>
        Private Function fncTextValid(ByVal strText As String) As Boolean
            If strText = "" Then Return True
            If NnsMaxByte > 0 AndAlso Shift_JIS.GetByteCount(strText) > NnsMaxByte Then Return False
            For Each chrText As Char In strText
                If Not fncCharAllowed(chrText) Then Return False
            Next
            If mblnTextMode Then Return True
            Dim strDigits As String = fncDigits(strText)
            Dim decValue As Decimal
            If Not Decimal.TryParse(strDigits, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, decValue) Then Return False
            Select Case mintDateDigits
                Case 8
                    Return strDigits.Length = 8 AndAlso IsDate(Format(decValue, "0000/00/00"))
                Case 6
                    Return strDigits.Length = 6 AndAlso IsDate(Format(decValue, "0000/00") & "/01")
                Case 4
                    Return strDigits.Length = 4 AndAlso decValue \ 100 < 24 AndAlso decValue Mod 100 < 60
            End Select
            If decValue < NnsMinValue OrElse decValue > NnsMaxValue Then Return False
            If decValue <> Decimal.Round(decValue, NnsDecimal) Then Return False
            If NnsOnlyChar <> "" AndAlso Array.IndexOf(NnsOnlyChar.Split(","c), strDigits) < 0 Then Return False
            Return True
        End Function

        ''' <summary>The text without the date, time and thousands separators.</summary>
        Private Shared Function fncDigits(ByVal strText As String) As String
            Return strText.Replace("/", "").Replace(":", "").Replace(",", "")
        End Function

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            If NnsSelAll Then SelectAll()
        End Sub

        ''' <summary>Before the form's own LostFocus handlers run: the default for an empty box, the format for a valid one.</summary>
        Protected Overrides Sub OnLostFocus(e As EventArgs)
            If Text = "" AndAlso NnsDefault <> "" Then Text = NnsDefault
            If Text <> "" AndAlso Not NnsErrValue AndAlso Not mblnTextMode AndAlso NnsFormat <> "" Then
                Text = Format(CDec(fncDigits(Text)), NnsFormat)
            End If
            MyBase.OnLostFocus(e)
        End Sub

    End Class

End Namespace
