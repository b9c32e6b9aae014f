Imports System.Runtime.CompilerServices

Public Module ComboBoxExtension

    ''' <summary>
    ''' コンボボックスに項目（キー、表示名）をバインドする。選択中の項目のキーが新しい項目にあれば、その選択を保つ。
    ''' </summary>
    ''' <param name="cmb">対象コンボボックス</param>
    ''' <param name="dicItems">項目（キー、表示名）</param>
    ''' <param name="dicHeadItems">先頭に置く項目（「指定なし」等）、無ければNothing</param>
    ''' <remarks>項目はKeyValuePairで、SelectedItem.Key / SelectedValueでキーを読む</remarks>
    <Extension()>
    Public Sub BindWithCurrentItemKeep(Of TKey)(cmb As ComboBox,
                                                dicItems As IDictionary(Of TKey, String),
                                                dicHeadItems As IDictionary(Of TKey, String))
        Dim lstItems As New List(Of KeyValuePair(Of TKey, String))
        ' The head items come first. If a key appears in both dictionaries, it is listed twice,
        ' and the later lookup matches the first occurrence.
        If dicHeadItems IsNot Nothing Then lstItems.AddRange(dicHeadItems)
        If dicItems IsNot Nothing Then lstItems.AddRange(dicItems)

        ' The key is taken before the new list replaces the old one.
        Dim bHasCurrent As Boolean = TypeOf cmb.SelectedItem Is KeyValuePair(Of TKey, String)
        Dim objCurrentKey As TKey = Nothing
        ' The key is read only when the selected item has exactly this KeyValuePair type; any
        ' other selection counts as no selection.
        If bHasCurrent Then objCurrentKey = DirectCast(cmb.SelectedItem, KeyValuePair(Of TKey, String)).Key

        ' Clearing DataSource drops the old binding first, so the member names are set before the
        ' new list is bound.
        cmb.DataSource = Nothing
        cmb.DisplayMember = "Value"
        cmb.ValueMember = "Key"
        cmb.DataSource = lstItems

        Dim nIdx As Integer = -1
        If bHasCurrent Then
            ' Keys are matched with default equality. For example, if key 3 was selected and the
            ' new list has key 3 at index 2, index 2 is selected again.
            nIdx = lstItems.FindIndex(Function(kvp) EqualityComparer(Of TKey).Default.Equals(kvp.Key, objCurrentKey))
        End If
        ' If the key is missing or nothing was selected, the first item is chosen. An empty list
        ' leaves -1, which clears the selection.
        If nIdx < 0 AndAlso lstItems.Count > 0 Then nIdx = 0
        cmb.SelectedIndex = nIdx
    End Sub

End Module
