' Working replacement of the maker's function-key panel (cntFkeyPanel86), written for this
' project from what the forms call: twelve keys drawn from the mcntFP… arrays, the Shift row
' 13 to 24 while Shift is held, a message line and a progress bar. A key press or a click on an
' enabled key raises cntFkey_Down. The module CntFP reaches the panel of the form in use.

Namespace cntFkeyPanel86

    Public Class cntFkeyPanel86
        Inherits UserControl

        Public Const C_KEYS As Integer = 24

        ''' <summary>Slot 0 enables the whole panel, slots 1 to 24 the keys.</summary>
        Public mcntFPintF_FUNC(C_KEYS) As Boolean
        Public mcntFPstrL_NAME(C_KEYS) As String
        Public mcntFPstrB_NAME(C_KEYS) As String
        Public mcntFPcolBColor(C_KEYS) As Color
        Public mcntFPcolFColor(C_KEYS) As Color
        Public mcntFPstrMsg As String = ""
        ''' <summary>Slot 0 the maximum (100 when 0), slot 1 the value of the progress bar.</summary>
        Public mcntFPintPbar(1) As Integer

        Public Event cntFkey_Down(ByVal e As Integer)

        Private ReadOnly mlblKey(12) As Label
        Private ReadOnly mlblMsg As New Label
        Private ReadOnly mpgbBar As New ProgressBar
        Private mintRow As Integer

        Public Sub New()
            Size = New Size(792, 92)
            mlblMsg.Name = "lblMsg"
            mlblMsg.SetBounds(4, 2, 600, 22)
            mlblMsg.TextAlign = ContentAlignment.MiddleLeft
            mlblMsg.ForeColor = Color.Red
            mpgbBar.SetBounds(610, 4, 176, 18)
            Controls.Add(mlblMsg)
            Controls.Add(mpgbBar)
            For i As Integer = 1 To 12
                mlblKey(i) = New Label With {
                    .Name = "lblKey" & i, .Tag = i, .BorderStyle = BorderStyle.FixedSingle,
                    .TextAlign = ContentAlignment.MiddleCenter}
                mlblKey(i).SetBounds(4 + (i - 1) * 64 + ((i - 1) \ 4) * 6, 28, 60, 58)
                AddHandler mlblKey(i).Click, AddressOf subKey_Click
                Controls.Add(mlblKey(i))
            Next
            mcntFP_Init()
        End Sub

        Public Sub mcntFP_Init()
            For i As Integer = 0 To C_KEYS
                mcntFPintF_FUNC(i) = False
                mcntFPstrL_NAME(i) = ""
                mcntFPstrB_NAME(i) = ""
                mcntFPcolBColor(i) = SystemColors.Control
                mcntFPcolFColor(i) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
        End Sub

        ''' <summary>1: the keys (the Shift row while Shift is held), 5: the message line, 6: the progress bar.</summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1
                    mintRow = If((Control.ModifierKeys And Keys.Shift) = Keys.Shift, 12, 0)
                    For i As Integer = 1 To 12
                        Dim intKey As Integer = mintRow + i
                        With mlblKey(i)
                            .Text = mcntFPstrL_NAME(intKey) & vbCrLf & mcntFPstrB_NAME(intKey)
                            .Enabled = mcntFPintF_FUNC(intKey)
                            .BackColor = If(.Enabled, mcntFPcolBColor(intKey), SystemColors.Control)
                            .ForeColor = If(.Enabled, mcntFPcolFColor(intKey), SystemColors.GrayText)
                        End With
                    Next
                Case 5
                    mlblMsg.Text = mcntFPstrMsg
                Case 6
                    mpgbBar.Maximum = If(mcntFPintPbar(0) > 0, mcntFPintPbar(0), 100)
                    mpgbBar.Value = Math.Max(0, Math.Min(mcntFPintPbar(1), mpgbBar.Maximum))
            End Select
        End Sub

        ''' <summary>Function key intKey (1 to 24) was pressed; a key of 1 to 12 with Shift held is the Shift row's.</summary>
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            If intKey <= 12 AndAlso (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then intKey += 12
            subFkey_Raise(intKey)
        End Sub

        Private Sub subFkey_Raise(ByVal intKey As Integer)
            If intKey >= 1 AndAlso intKey <= C_KEYS AndAlso mcntFPintF_FUNC(0) AndAlso mcntFPintF_FUNC(intKey) Then
                RaiseEvent cntFkey_Down(intKey)
                'the key's dialog may have taken the release of Shift
                If Not IsDisposed Then cntsubFP_Disp(1)
            End If
        End Sub

        Private Sub subKey_Click(sender As Object, e As EventArgs)
            subFkey_Raise(mintRow + CInt(CType(sender, Label).Tag))
        End Sub

        ''' <summary>The form's Shift key shows the Shift row; its Load and activation make this the module's panel.</summary>
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Dim frmParent As Form = FindForm()
            If frmParent Is Nothing Then Exit Sub
            AddHandler frmParent.KeyDown, Sub(s As Object, k As KeyEventArgs) If k.KeyCode = Keys.ShiftKey Then cntsubFP_Disp(1)
            AddHandler frmParent.Load, Sub() CntFP.subRegister(Me)
            AddHandler frmParent.Activated, Sub() CntFP.subRegister(Me)
        End Sub

    End Class

    ''' <summary>The panel of the form in use, for code that sets it without naming the control.</summary>
    Public Module CntFP

        Private mcntPanel As cntFkeyPanel86
        ''' <summary>The arrays of the panel in use: setting an element sets the panel's.</summary>
        Public mcntFPintF_FUNC() As Boolean
        Public mcntFPstrL_NAME() As String
        Public mcntFPstrB_NAME() As String
        Public mcntFPcolBColor() As Color
        Public mcntFPcolFColor() As Color

        Friend Sub subRegister(ByVal cntPanel As cntFkeyPanel86)
            mcntPanel = cntPanel
            mcntFPintF_FUNC = cntPanel.mcntFPintF_FUNC
            mcntFPstrL_NAME = cntPanel.mcntFPstrL_NAME
            mcntFPstrB_NAME = cntPanel.mcntFPstrB_NAME
            mcntFPcolBColor = cntPanel.mcntFPcolBColor
            mcntFPcolFColor = cntPanel.mcntFPcolFColor
        End Sub

        Public Property mcntFPstrMsg As String
            Get
                Return mcntPanel.mcntFPstrMsg
            End Get
            Set(value As String)
                mcntPanel.mcntFPstrMsg = value
            End Set
        End Property

        Public Sub mcntFP_Init()
            mcntPanel.mcntFP_Init()
        End Sub

        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            mcntPanel.cntsubFP_Disp(intMode)
        End Sub

    End Module

End Namespace
