''' <summary>
''' 都道府県コンボボックスの作成（表示: 都道府県名、値: 都道府県コード "01"～"47"）
''' </summary>
Public Class MakeTodufukenCbx

    ''' <summary>都道府県名（都道府県コード順）</summary>
    Private Shared ReadOnly m_strArrTodofuken() As String = {
        "北海道", "青森県", "岩手県", "宮城県", "秋田県", "山形県", "福島県",
        "茨城県", "栃木県", "群馬県", "埼玉県", "千葉県", "東京都", "神奈川県",
        "新潟県", "富山県", "石川県", "福井県", "山梨県", "長野県", "岐阜県",
        "静岡県", "愛知県", "三重県", "滋賀県", "京都府", "大阪府", "兵庫県",
        "奈良県", "和歌山県", "鳥取県", "島根県", "岡山県", "広島県", "山口県",
        "徳島県", "香川県", "愛媛県", "高知県", "福岡県", "佐賀県", "長崎県",
        "熊本県", "大分県", "宮崎県", "鹿児島県", "沖縄県"}

    ''' <summary>
    ''' 47都道府県をコンボボックスに設定する。SelectedValue で都道府県コードを読む。未選択の状態で返す。
    ''' </summary>
    ''' <param name="cbx">設定先のコンボボックス</param>
    Public Shared Sub SetCbx(ByVal cbx As ComboBox)
        ' Each pair holds the code as Key and the name as Value, matching the members set below.
        Dim lstTodofuken As New List(Of KeyValuePair(Of String, String))

        For i As Integer = 0 To m_strArrTodofuken.Length - 1
            ' The code is the array index plus one, padded to two digits. Index 0 gives "01" for
            ' 北海道 and index 46 gives "47" for 沖縄県.
            lstTodofuken.Add(New KeyValuePair(Of String, String)((i + 1).ToString("00"), m_strArrTodofuken(i)))
        Next

        ' The members are set before DataSource, so the binding uses Key and Value from the start.
        cbx.DisplayMember = "Value"
        cbx.ValueMember = "Key"
        cbx.DataSource = lstTodofuken
        ' Binding a list selects its first item, so the selection is cleared afterwards to return
        ' the box unselected.
        cbx.SelectedIndex = -1
    End Sub

End Class
