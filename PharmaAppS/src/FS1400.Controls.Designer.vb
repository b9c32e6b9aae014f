Partial Class FS1400
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

    Friend WithEvents lblMonth As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Public WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblSort As System.Windows.Forms.Label
    Friend WithEvents cmbSortContact As System.Windows.Forms.ComboBox
    Public WithEvents btnCalender As System.Windows.Forms.Button
    Public WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents uscPagerContact As PharmaLibClient.UscPager
    Friend WithEvents uscDateChanger1 As PharmaLibClient.UscDateChanger
    Friend WithEvents uscRiyousyaInf As PharmaLibClient.UscRiyousyaInfo
    Friend WithEvents lblPeriodCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblPeriodo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccShortcut As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents ttpLongPopDelay As System.Windows.Forms.ToolTip
    Friend WithEvents gccTabDgv As GrapeCity.Win.Containers.GcTabControl
    Friend WithEvents gccTpgDgvContact As GrapeCity.Win.Containers.GcTabPage
    Friend WithEvents dgvIchiranContact As PharmaLibClient.CtmDataGridViewEx
    Friend WithEvents gccTpgDgvCollabo As GrapeCity.Win.Containers.GcTabPage
    Friend WithEvents gccTpgDgvTokki As GrapeCity.Win.Containers.GcTabPage
    Friend WithEvents gbxFilterCollabo As System.Windows.Forms.GroupBox
    Friend WithEvents cmbFilterLastUpdateOPNameS_Collabo As System.Windows.Forms.ComboBox
    Friend WithEvents dgvIchiranCollabo As PharmaLibClient.CtmMergeHeaderDataGridView
    Friend WithEvents dgvIchiranTokki As PharmaLibClient.CtmMergeHeaderDataGridView
    Friend WithEvents dgc施設内_連番 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc施設内_年月日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc施設内_最終更新オペレータ名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc施設内_連絡テキスト As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc連携_連番 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc連携_年月日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc連携_薬情書番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc連携_施設_最終更新オペレータ名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc連携_施設_連絡テキスト As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc連携_薬局名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc連携_薬局_最終更新オペレータ名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc連携_薬局_連絡テキスト As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gccTabPager As GrapeCity.Win.Containers.GcTabControl
    Friend WithEvents gccTpgPagerContact As GrapeCity.Win.Containers.GcTabPage
    Friend WithEvents gccTabPagePagerCollabo As GrapeCity.Win.Containers.GcTabPage
    Friend WithEvents gccLblFilterYakujoNumberCollabo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cmbFilterYakujoNumberCollabo As System.Windows.Forms.ComboBox
    Friend WithEvents gccTpgPagerTokki As GrapeCity.Win.Containers.GcTabPage
    Friend WithEvents uscPagerCollabo As PharmaLibClient.UscPager
    Friend WithEvents uscPagerTokki As PharmaLibClient.UscPager
    Friend WithEvents gccTabSort As GrapeCity.Win.Containers.GcTabControl
    Friend WithEvents gccTpgSortContact As GrapeCity.Win.Containers.GcTabPage
    Friend WithEvents gccTpgSortCollabo As GrapeCity.Win.Containers.GcTabPage
    Friend WithEvents gccTpgSortTokki As GrapeCity.Win.Containers.GcTabPage
    Friend WithEvents cmbSortCollabo As ComboBox
    Friend WithEvents cmbSortTokki As ComboBox
    Friend WithEvents gccTblDgvContact As GrapeCity.Win.Containers.GcTableLayoutContainer
#End Region
End Class
