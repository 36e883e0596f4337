'==========================================================================================
' Stand-in for the maker's shared library cls共通: the business-calendar class
' (mCls日付管理) and the password dialog (mFrmPassWord).
'==========================================================================================
Namespace cls共通

    '   日付管理: 締日で区切る年月度の日付範囲
    Public Class mCls日付管理
        Public mint週開始 As Integer
        Public mint期首 As Integer
        Public mint締日 As Integer
        Public mintStart年月度 As Integer           'yyyymm
        Public mintEnd年月度 As Integer             'yyyymm
        Public mintStart月日付 As Integer           'yyyymmdd
        Public mintEnd月日付 As Integer             'yyyymmdd

        '   開始年月度の初日と終了年月度の末日
        Public Function Fnc年月範囲取得() As Boolean
            Dim dtm開始 As Date = fnc締め日(mintStart年月度 \ 100, mintStart年月度 Mod 100 - 1).AddDays(1)
            Dim dtm終了 As Date = fnc締め日(mintEnd年月度 \ 100, mintEnd年月度 Mod 100)
            mintStart月日付 = CInt(Format(dtm開始, "yyyyMMdd"))
            mintEnd月日付 = CInt(Format(dtm終了, "yyyyMMdd"))
            Return True
        End Function

        '   年月度の締め日(締日 0 か 31 以上は月末、月末を越える締日は月末)
        Private Function fnc締め日(ByVal intYear As Integer, ByVal intMonth As Integer) As Date
            Dim dtm月末 As Date = DateSerial(intYear, intMonth + 1, 0)
            If mint締日 <= 0 OrElse mint締日 >= 31 Then Return dtm月末
            Return DateSerial(intYear, intMonth, Math.Min(mint締日, dtm月末.Day))
        End Function
    End Class

    '   パスワード入力(数字)。表示のたびに空から始め、取消は 0
    Public Class mFrmPassWord
        Inherits Form
        Public mintPassWord As Integer
        Public WithEvents txtPassWord As New TextBox With {.Location = New Point(12, 12), .Width = 160, .UseSystemPasswordChar = True}
        Public WithEvents btnOK As New Button With {.Text = "OK", .Location = New Point(12, 44), .DialogResult = DialogResult.OK}
        Public WithEvents btnCancel As New Button With {.Text = "取消", .Location = New Point(97, 44), .DialogResult = DialogResult.Cancel}

        Public Sub New()
            Text = "パスワード"
            ClientSize = New Size(184, 80)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            Controls.AddRange({txtPassWord, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        Private Sub mFrmPassWord_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            If Not Visible Then Exit Sub
            mintPassWord = 0
            txtPassWord.Text = ""
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            Integer.TryParse(txtPassWord.Text, mintPassWord)
        End Sub
    End Class

End Namespace
