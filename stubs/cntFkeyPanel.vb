'==========================================================================================
' Stand-in for the maker's function key panel cntFkeyPanel: buttons F1-F12 at the foot of
' the screen and a message line. Slots 1-12 are F1-F12, slots 13-24 the same keys with Shift.
' The buttons take no focus, so the entry box keeps it while one is pressed.
'==========================================================================================
Namespace cntFkeyPanel
    Public Class cntFkeyPanel
        Inherits UserControl

        Public Event cntFkey_Down(ByVal intSlot As Integer)
        Public Event cntFkey_Mouse(ByVal blnDown As Boolean, ByVal intSlot As Integer)

        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrMsg As String = ""
        Public lblMsg As New Label With {.Dock = DockStyle.Top, .Height = 28, .ForeColor = Color.Red, .TextAlign = ContentAlignment.MiddleCenter}
        Public btnF(12) As Button
        Private mint段 As Integer = 0                   '0: F1-F12  12: Shift+F1-F12

        Private Class clsFkeyButton
            Inherits Button
            Public Sub New()
                SetStyle(ControlStyles.Selectable, False)
                TabStop = False
            End Sub
        End Class

        Public Sub New()
            Dim pnl As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 12, .RowCount = 1}
            For i As Integer = 1 To 12
                pnl.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100 / 12))
                btnF(i) = New clsFkeyButton With {.Dock = DockStyle.Fill, .Tag = i}
                AddHandler btnF(i).MouseDown, AddressOf btnF_MouseDown
                AddHandler btnF(i).MouseUp, AddressOf btnF_MouseUp
                pnl.Controls.Add(btnF(i))
            Next
            Controls.Add(pnl)
            Controls.Add(lblMsg)
            cntsubFP_Disp(1)
        End Sub

        '   1: F1-F12 を表示  2: Shift+F1-F12 を表示  5: メッセージを表示
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1, 2
                    mint段 = (intMode - 1) * 12
                    For i As Integer = 1 To 12
                        btnF(i).Text = If(mint段 = 0, "", "S-") & "F" & i
                        btnF(i).Enabled = mcntFPintF_FUNC(mint段 + i)
                    Next
                Case 5
                    lblMsg.Text = mcntFPstrMsg
            End Select
        End Sub

        '   キーボードの F キー(1-12)。Shift 押下中は 13-24
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            Dim intSlot As Integer = intKey + If((ModifierKeys And Keys.Shift) = Keys.Shift, 12, 0)
            If intSlot >= 1 AndAlso intSlot <= 24 AndAlso mcntFPintF_FUNC(intSlot) Then RaiseEvent cntFkey_Down(intSlot)
        End Sub

        Private Sub btnF_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            RaiseEvent cntFkey_Mouse(True, mint段 + CInt(CType(sender, Button).Tag))
        End Sub

        Private Sub btnF_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim intSlot As Integer = mint段 + CInt(CType(sender, Button).Tag)
            If CType(sender, Button).ClientRectangle.Contains(e.Location) Then RaiseEvent cntFkey_Down(intSlot)
            RaiseEvent cntFkey_Mouse(False, intSlot)
        End Sub
    End Class
End Namespace
