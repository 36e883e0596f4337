'==========================================================================================
' Stand-in for the maker's header panel cntHaedPanel.cntHeadPanel: text slots shown in a row
' at the top of the screen. Slot 8 is the staff code (it starts as "0"), 9 the staff name.
'==========================================================================================
Namespace cntHaedPanel
    Public Class cntHeadPanel
        Inherits UserControl

        Public mcntHP_NAME(20) As String
        Public lblHP(20) As Label

        Public Sub New()
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .Padding = New Padding(4, 12, 4, 4)}
            For i As Integer = 0 To 20
                mcntHP_NAME(i) = ""
                lblHP(i) = New Label With {.AutoSize = True, .Font = New Font(Font.FontFamily, 12, FontStyle.Bold), .Margin = New Padding(6)}
                pnl.Controls.Add(lblHP(i))
            Next
            mcntHP_NAME(8) = "0"
            Controls.Add(pnl)
        End Sub

        Public Sub mcntHP_Disp()
            For i As Integer = 0 To 20
                lblHP(i).Text = mcntHP_NAME(i)
            Next
        End Sub
    End Class
End Namespace
