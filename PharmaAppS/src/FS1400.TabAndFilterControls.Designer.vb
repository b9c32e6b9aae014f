Partial Class FS1400
    Inherits System.Windows.Forms.Form

    Friend WithEvents gccTcl1DgvContact As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccTrw1DgvContact As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTrw2DgvContact As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTblDgvCollabo As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents gccTcl1DgvCollabo As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccTrw1DgvCollabo As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTrw2DgvCollabo As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTblDgvTokki As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents gccTcl1DgvTokki As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccTrw1DgvTokki As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTrw2DgvTokki As GrapeCity.Win.Containers.TableRow
    Friend WithEvents lblMemoForDevelop As System.Windows.Forms.Label
    Friend WithEvents gbxFilterContact As System.Windows.Forms.GroupBox
    Friend WithEvents gccLblFilterLastUpdateOPNameS_Contact As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cmbFilterLastUpdateOPNameS_Contact As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFilterLastUpdateOPNameY_Collabo As System.Windows.Forms.ComboBox
    Friend WithEvents gccLblFilterYakkyokuNameCollabo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cmbFilterYakkyokuNameCollabo As System.Windows.Forms.ComboBox
    Friend WithEvents tblFilterYakujoNumberCollabo As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gccLblFilterLastUpdateOPNameS_Collabo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents tblFilterYakkyokuNameCollabo As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblFilterLastUpdateOPNameY_Collabo As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gccLblFilterLastUpdateOPNameY_Collabo As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents tblFilterLastUpdateOPNameS_Collabo As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblFilterLastUpdateOPNameS_Contact As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbxFilterTokki As System.Windows.Forms.GroupBox
    Friend WithEvents tblFilterLastUpdateOPNameY_Tokki As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gccLblFilterLastUpdateOPNameY_Tokki As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cmbFilterLastUpdateOPNameY_Tokki As System.Windows.Forms.ComboBox
    Friend WithEvents tblFilterLastUpdateOPNameS_Tokki As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gccLblFilterLastUpdateOPNameS_Tokki As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cmbFilterLastUpdateOPNameS_Tokki As System.Windows.Forms.ComboBox
    Friend WithEvents tblFilterYakujoNumberTokki As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gccLblFilterYakujoNumberTokki As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cmbFilterYakujoNumberTokki As System.Windows.Forms.ComboBox
    Friend WithEvents tblFilterYakkyokuNameTokki As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gccLblFilterYakkyokuNameTokki As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents cmbFilterYakkyokuNameTokki As System.Windows.Forms.ComboBox
    Friend WithEvents btnFilterOffTokki As System.Windows.Forms.Button
    Friend WithEvents btnFilterOffContact As System.Windows.Forms.Button
    Friend WithEvents btnFilterOffCollabo As System.Windows.Forms.Button
    Friend WithEvents dgc特記_連番 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc特記_年月日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc特記_薬情書番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc特記_施設_最終更新オペレータ名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc特記_施設_薬情特記 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc特記_薬局名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc特記_薬局_最終更新オペレータ名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgc特記_薬局_薬情特記 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UscPeriodFilter1 As PharmaLibClient.UscPeriodFilter

    Public Event Loaded As EventHandler
End Class
