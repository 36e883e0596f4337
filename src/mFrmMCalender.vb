'   機能：日付選択用のサブカレンダー（呼び出し側が Top/Left と選択日を設定する）
'         日付をクリックすると mdtmOutDate に入れて閉じる。Esc は選択なしで閉じる
Public Class mFrmMCalender
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With one day per selection, e.Start is the chosen day.
    ''' </summary>
    Public WithEvents mclMCalender1 As New MonthCalendar With {.MaxSelectionCount = 1, .Location = New Point(0, 0)}
    Public mdtmOutDate As Date
    Public mblnOutFlag As Boolean = False

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        ' Manual placement keeps the Top and Left that the caller sets.
        Me.StartPosition = FormStartPosition.Manual
        ' KeyPreview lets the form see Esc even while the calendar has focus.
        Me.KeyPreview = True
        Me.Controls.Add(mclMCalender1)
    End Sub

    '   選択日の月を開き、カレンダー一枚の大きさにする
    Private Sub mFrmMCalender_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Showing the month of the caller's preset date keeps the view on that date.
        mclMCalender1.SetDate(mclMCalender1.SelectionEnd)
        mclMCalender1.Size = mclMCalender1.SingleMonthSize
        Me.ClientSize = mclMCalender1.Size
    End Sub

    Private Sub mclMCalender1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles mclMCalender1.DateSelected
        ' The date and flag are set before Close, so the caller reads both once the form returns.
        mdtmOutDate = e.Start
        mblnOutFlag = True
        Me.Close()
    End Sub

    Private Sub mFrmMCalender_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            mblnOutFlag = False
            Me.Close()
        End If
    End Sub
End Class
