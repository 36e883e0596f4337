Partial Public Class mFrm顧客範囲
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unlike the other controls, this combo box is Friend, so only code in the same assembly can
    ''' reach it. WithEvents lets any part of this partial class handle its events through a Handles
    ''' clause.
    ''' </summary>
    Friend WithEvents cbo得意先From As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Both panels are declared WithEvents, so Handles clauses anywhere in this partial class can
    ''' bind to their events.
    ''' </summary>
    Public WithEvents CntFP As cntFkeyPanel.cntFkeyPanel
    Public WithEvents CntHP As cntHaedPanel.cntHeadPanel
    ''' <summary>
    ''' Text boxes come in From/To pairs by name (店舗, 分類, 部門, 日付, 年月, 商品, 得意先), each pair bounding
    ''' one range. A pair's To field is often declared apart from its From field, so find both when
    ''' changing one.
    ''' </summary>
    Public WithEvents txt店舗From As NnsTextBox.NnsTextBox
    Public WithEvents txt分類From As NnsTextBox.NnsTextBox
    Public WithEvents txt部門From As NnsTextBox.NnsTextBox
    Public WithEvents txt日付From As NnsTextBox.NnsTextBox
    Public WithEvents txt部門To As NnsTextBox.NnsTextBox
    Public WithEvents txt分類To As NnsTextBox.NnsTextBox
    Public WithEvents txt店舗To As NnsTextBox.NnsTextBox
    ''' <summary>
    ''' The group box numbers 1 and 2 match the first digit in the check box and radio button names
    ''' below.
    ''' </summary>
    Public WithEvents gbox_chk_1 As System.Windows.Forms.GroupBox
    Public WithEvents txt日付To As NnsTextBox.NnsTextBox
    Public WithEvents gbox_rbn_1 As System.Windows.Forms.GroupBox
    Public WithEvents txt年月From As NnsTextBox.NnsTextBox
    Public WithEvents txt年月To As NnsTextBox.NnsTextBox
    Public WithEvents gbox_chk_2 As System.Windows.Forms.GroupBox
    Public WithEvents gbox_rbn_2 As System.Windows.Forms.GroupBox
    Public WithEvents txt商品To As NnsTextBox.NnsTextBox
    Public WithEvents txt商品From As NnsTextBox.NnsTextBox
    Public WithEvents txt得意先To As NnsTextBox.NnsTextBox
    Public WithEvents txt得意先From As NnsTextBox.NnsTextBox
    ''' <summary>
    ''' The digit after the underscore numbers the option within its group, and declaration order
    ''' does not follow it.
    ''' </summary>
    Public WithEvents chk1_2 As System.Windows.Forms.CheckBox
    Public WithEvents chk1_1 As System.Windows.Forms.CheckBox
    Public WithEvents chk1_4 As System.Windows.Forms.CheckBox
    Public WithEvents chk1_3 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' In Windows Forms, radio buttons in the same container are mutually exclusive, so the
    ''' container a button is placed in decides which others it clears.
    ''' </summary>
    Public WithEvents rbn1_4 As System.Windows.Forms.RadioButton
    Public WithEvents rbn1_3 As System.Windows.Forms.RadioButton
    Public WithEvents rbn1_2 As System.Windows.Forms.RadioButton
    Public WithEvents rbn1_1 As System.Windows.Forms.RadioButton
    Public WithEvents chk1_5 As System.Windows.Forms.CheckBox
    Public WithEvents rbn1_5 As System.Windows.Forms.RadioButton
    Public WithEvents chk2_4 As System.Windows.Forms.CheckBox
    Public WithEvents chk2_3 As System.Windows.Forms.CheckBox
    Public WithEvents chk2_2 As System.Windows.Forms.CheckBox
    Public WithEvents chk2_1 As System.Windows.Forms.CheckBox
    Public WithEvents rbn2_5 As System.Windows.Forms.RadioButton
    Public WithEvents rbn2_4 As System.Windows.Forms.RadioButton
    Public WithEvents rbn2_3 As System.Windows.Forms.RadioButton
    Public WithEvents rbn2_2 As System.Windows.Forms.RadioButton
End Class
