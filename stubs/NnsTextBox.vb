'==========================================================================================
' Stand-in for the maker's entry box control NnsTextBox: a TextBox that shows its digits
' without the format's separators while it has the focus, moves on with Enter, and on
' leaving checks the entry (bytes, half-width, number range, real date or month) before the
' LostFocus handlers run, then shows it through NnsFormat. A failed entry sets NnsErrValue,
' shows NnsMsg in a tool tip and takes the focus back after the handlers have run.
'==========================================================================================
Namespace NnsTextBox
    Public Class NnsTextBox
        Inherits TextBox

        Public Enum USE_MODE
            制限なし
            半角のみ
            年月
            日付印字
        End Enum

        Public Enum CHAR_MODE
            制限なし
        End Enum

        '   ファンクションボタン押下中はフォームが False にする(全ボックス共通)
        Public Shared NnsExitCheckSh As Boolean = True

        Public Property NnsMode As USE_MODE
        Public Property NnsCharMode As CHAR_MODE
        Public Property NnsDecimal As Integer
        Public Property NnsDefault As String = ""
        Public Property NnsErrValue As Boolean
        Public Property NnsExitCheck As Boolean = True
        Public Property NnsFormat As String = ""
        Public Property NnsMaxByte As Integer
        Public Property NnsMaxValue As Long
        Public Property NnsMinValue As Long
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean = True
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean = True
        Public Property Nnsﾏｲﾅｽ As Boolean

        Private Shared ReadOnly mencShift_JIS As Global.System.Text.Encoding = Global.System.Text.Encoding.GetEncoding("Shift_JIS")
        Private mtipMsg As New ToolTip

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            Text = fnc区切り除去(Text)
            If NnsSelAll Then SelectAll()
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso NnsNextFocus Then
                e.SuppressKeyPress = True
                If FindForm() IsNot Nothing Then FindForm().SelectNextControl(Me, True, True, True, True)
            End If
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            If NnsExitCheck AndAlso NnsExitCheckSh Then
                NnsErrValue = Not fnc入力チェック()
                If NnsErrValue Then
                    mtipMsg.Show(NnsMsg, Me, 0, Height, 3000)
                ElseIf Text <> "" AndAlso NnsFormat <> "" AndAlso IsNumeric(fnc区切り除去(Text)) Then
                    Text = Format(CLng(fnc区切り除去(Text)), NnsFormat)
                End If
            End If
            MyBase.OnLostFocus(e)
            If NnsErrValue AndAlso IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf subFocus戻し))
        End Sub

        Private Sub subFocus戻し()
            If NnsErrValue Then Focus()
        End Sub

        '   フォーマットの 0 と # 以外の文字(区切り)を除く
        Private Function fnc区切り除去(ByVal strText As String) As String
            For Each chr As Char In NnsFormat
                If chr <> "0"c AndAlso chr <> "#"c Then strText = strText.Replace(chr, "")
            Next
            Return strText
        End Function

        '   空は可。バイト数・半角・数値範囲・日付(年月)を調べる
        Private Function fnc入力チェック() As Boolean
            Dim strValue As String = fnc区切り除去(Text)
            Dim intByte As Integer = mencShift_JIS.GetByteCount(strValue)
            Dim lngValue As Long

            If Text = "" Then Return True
            If NnsMaxByte > 0 AndAlso intByte > NnsMaxByte Then Return False
            If NnsMode <> USE_MODE.制限なし AndAlso intByte <> strValue.Length Then Return False
            If NnsMaxValue = 0 AndAlso NnsMinValue = 0 Then Return True

            For Each chr As Char In strValue
                If Not Char.IsDigit(chr) OrElse AscW(chr) > 127 Then Return False
            Next
            If Not Long.TryParse(strValue, lngValue) Then Return False
            If lngValue < NnsMinValue OrElse lngValue > NnsMaxValue Then Return False
            If lngValue = 0 Then Return True
            Select Case NnsMode
                Case USE_MODE.日付印字
                    Return IsDate(Format(lngValue, "0000/00/00"))
                Case USE_MODE.年月
                    Return IsDate(Format(lngValue * 100 + 1, "0000/00/00"))
            End Select
            Return True
        End Function
    End Class
End Namespace
