' Rebuilds the choice lists of the filter combo boxes on three list tabs (Collabo, Tokki and
' Contact). Each updater starts from its tab's period-filtered rows, narrows them through
' FilterByComboBox by every other combo on the same tab but never by its own, then passes the rest
' to BindCmbWithCurrentItemKeep to refill its own combo from one row field. Each combo thus offers
' only values that fit the other selections, so the four combos on the Collabo and Tokki tabs
' cascade into one another. The two tabs read only their own combos and data, and every bind
' shares m_dicFilterHeadItems.
Imports PharmaLibClient.ClientModules
Imports PharmaLibGlobal

Partial Public Class FS1400
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills the Collabo yakujo number combo. Its own combo is left out of the filter chain, so
    ''' the list is not narrowed to the number that is already chosen.
    ''' </summary>
    Private Sub UpdateFilterYakujoNumberCollabo()
        ' All four Collabo updaters start from GetPeriodFilteredDataForCollabo, so every Collabo
        ' combo is bounded by the same period before any combo filter applies.
        Dim seqFiltered = GetPeriodFilteredDataForCollabo()
        ' Each FilterByComboBox call takes the previous result, so the filters stack. Its lambda
        ' compares one row field with the key the helper takes from the given combo. For example,
        ' if the yakkyoku name combo gives key "P", only rows whose YakkyokuName is "P" go on to
        ' the next step.
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameS_Collabo, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameS = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakkyokuNameCollabo, _
                                                Function(stu, strComboItemKey) stu.YakkyokuName = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameY_Collabo, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameY = strComboItemKey)

        ' The key and the display text are both SyohouCD. The key the other Collabo updaters read
        ' back from this combo therefore compares directly with stu.SyohouCD in their predicates.
        BindCmbWithCurrentItemKeep(Me.cmbFilterYakujoNumberCollabo, m_dicFilterHeadItems, _
                                    seqFiltered, Function(stu) New KeyValuePair(Of String, String)(stu.SyohouCD, stu.SyohouCD))
    End Sub

    ''' <summary>
    ''' Refills the Collabo LastUpdateOPNameS combo from rows that pass the yakujo number, yakkyoku
    ''' name and LastUpdateOPNameY combos.
    ''' </summary>
    Private Sub UpdateFilterLastUpdateOPNameS_Collabo()
        Dim seqFiltered = GetPeriodFilteredDataForCollabo()
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakujoNumberCollabo, _
                                                Function(stu, strComboItemKey) stu.SyohouCD = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakkyokuNameCollabo, _
                                                Function(stu, strComboItemKey) stu.YakkyokuName = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameY_Collabo, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameY = strComboItemKey)

        ' Suppose the yakujo number combo gives key "A" and the rows with SyohouCD "A" were last
        ' updated under names X and Y. Only X and Y reach this bind, whatever the other two combos
        ' allow.
        BindCmbWithCurrentItemKeep(Me.cmbFilterLastUpdateOPNameS_Collabo, m_dicFilterHeadItems, _
                                    seqFiltered, Function(stu) New KeyValuePair(Of String, String)(stu.LastUpdateOPNameS, stu.LastUpdateOPNameS))
    End Sub

    ''' <summary>
    ''' Refills the Collabo yakkyoku name combo. It is filtered by the yakujo number combo and both
    ''' LastUpdateOPName combos, but not by itself.
    ''' </summary>
    Private Sub UpdateFilterYakkyokuNameCollabo()
        Dim seqFiltered = GetPeriodFilteredDataForCollabo()
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakujoNumberCollabo, _
                                                Function(stu, strComboItemKey) stu.SyohouCD = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameS_Collabo, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameS = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameY_Collabo, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameY = strComboItemKey)

        ' Keying by YakkyokuName keeps this combo's key comparable with stu.YakkyokuName in the
        ' other three Collabo updaters.
        BindCmbWithCurrentItemKeep(Me.cmbFilterYakkyokuNameCollabo, m_dicFilterHeadItems, _
                                    seqFiltered, Function(stu) New KeyValuePair(Of String, String)(stu.YakkyokuName, stu.YakkyokuName))
    End Sub

    ''' <summary>
    ''' Refills the Collabo LastUpdateOPNameY combo. It is filtered by the yakujo number,
    ''' LastUpdateOPNameS and yakkyoku name combos.
    ''' </summary>
    Private Sub UpdateFilterLastUpdateOPNameY_Collabo()
        Dim seqFiltered = GetPeriodFilteredDataForCollabo()
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakujoNumberCollabo, _
                                                Function(stu, strComboItemKey) stu.SyohouCD = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameS_Collabo, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameS = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakkyokuNameCollabo, _
                                                Function(stu, strComboItemKey) stu.YakkyokuName = strComboItemKey)

        BindCmbWithCurrentItemKeep(Me.cmbFilterLastUpdateOPNameY_Collabo, m_dicFilterHeadItems, _
                                    seqFiltered, Function(stu) New KeyValuePair(Of String, String)(stu.LastUpdateOPNameY, stu.LastUpdateOPNameY))
    End Sub

    ''' <summary>
    ''' Does the same steps as UpdateFilterYakujoNumberCollabo, but its rows come from
    ''' GetPeriodFilteredDataForTokki and it reads only Tokki combos. A selection on one tab
    ''' therefore never changes the other tab's choices.
    ''' </summary>
    Private Sub UpdateFilterYakujoNumberTokki()
        Dim seqFiltered = GetPeriodFilteredDataForTokki()
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameS_Tokki, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameS = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakkyokuNameTokki, _
                                                Function(stu, strComboItemKey) stu.YakkyokuName = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameY_Tokki, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameY = strComboItemKey)

        ' As on the Collabo tab, the yakujo number combo is keyed and labelled by SyohouCD. Tokki
        ' predicates that match on stu.SyohouCD rely on this.
        BindCmbWithCurrentItemKeep(Me.cmbFilterYakujoNumberTokki, m_dicFilterHeadItems, _
                                    seqFiltered, Function(stu) New KeyValuePair(Of String, String)(stu.SyohouCD, stu.SyohouCD))
    End Sub

    ''' <summary>
    ''' Refills the Tokki LastUpdateOPNameS combo, narrowed by the Tokki yakujo number, yakkyoku
    ''' name and LastUpdateOPNameY combos.
    ''' </summary>
    Private Sub UpdateFilterLastUpdateOPNameS_Tokki()
        Dim seqFiltered = GetPeriodFilteredDataForTokki()
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakujoNumberTokki, _
                                                Function(stu, strComboItemKey) stu.SyohouCD = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakkyokuNameTokki, _
                                                Function(stu, strComboItemKey) stu.YakkyokuName = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameY_Tokki, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameY = strComboItemKey)

        BindCmbWithCurrentItemKeep(Me.cmbFilterLastUpdateOPNameS_Tokki, m_dicFilterHeadItems, _
                                    seqFiltered, Function(stu) New KeyValuePair(Of String, String)(stu.LastUpdateOPNameS, stu.LastUpdateOPNameS))
    End Sub

    ''' <summary>
    ''' Refills the Tokki yakkyoku name combo, narrowed by the Tokki yakujo number and both Tokki
    ''' LastUpdateOPName combos.
    ''' </summary>
    Private Sub UpdateFilterYakkyokuNameTokki()
        Dim seqFiltered = GetPeriodFilteredDataForTokki()
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakujoNumberTokki, _
                                                Function(stu, strComboItemKey) stu.SyohouCD = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameS_Tokki, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameS = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameY_Tokki, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameY = strComboItemKey)

        BindCmbWithCurrentItemKeep(Me.cmbFilterYakkyokuNameTokki, m_dicFilterHeadItems, _
                                    seqFiltered, Function(stu) New KeyValuePair(Of String, String)(stu.YakkyokuName, stu.YakkyokuName))
    End Sub

    ''' <summary>
    ''' LastUpdateOPNameY choices for the special agreement list, filtered by the other three special
    ''' agreement combos only.
    ''' </summary>
    Private Sub UpdateFilterLastUpdateOPNameY_Tokki()
        Dim seqFiltered = GetPeriodFilteredDataForTokki()
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakujoNumberTokki, _
                                                Function(stu, strComboItemKey) stu.SyohouCD = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterLastUpdateOPNameS_Tokki, _
                                                Function(stu, strComboItemKey) stu.LastUpdateOPNameS = strComboItemKey)
        seqFiltered = FilterByComboBox(seqFiltered, Me.cmbFilterYakkyokuNameTokki, _
                                                Function(stu, strComboItemKey) stu.YakkyokuName = strComboItemKey)

        ' Keying by LastUpdateOPNameY matches the predicate the other three Tokki updaters apply
        ' to this combo.
        BindCmbWithCurrentItemKeep(Me.cmbFilterLastUpdateOPNameY_Tokki, m_dicFilterHeadItems, _
                                    seqFiltered, Function(stu) New KeyValuePair(Of String, String)(stu.LastUpdateOPNameY, stu.LastUpdateOPNameY))
    End Sub

    ''' <summary>
    ''' LastUpdateOPName choices for the in-house contact list. It is the tab's only combo, so the
    ''' period-filtered rows are used as they are.
    ''' </summary>
    Private Sub UpdateFilterLastUpdateOPNameS_Contact()
        Dim seqFiltered = GetPeriodFilteredDataForContact()

        ' The Contact rows expose a single LastUpdateOPName field rather than the S/Y pair of the
        ' other tabs, and this field serves as both the key and the display text.
        BindCmbWithCurrentItemKeep(Me.cmbFilterLastUpdateOPNameS_Contact, m_dicFilterHeadItems, _
                                    seqFiltered, Function(stu) New KeyValuePair(Of String, String)(stu.LastUpdateOPName, stu.LastUpdateOPName))
    End Sub
End Class
