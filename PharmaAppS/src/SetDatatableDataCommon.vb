Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' サーバーから受けたJSON（オブジェクトの配列）をDataTableへ設定する共通処理
''' </summary>
Public Class SetDatatableDataCommon

    ''' <summary>
    ''' JSON配列の要素ごとに1行を追加する。列名と同じキーの値だけを設定し、列のないキーと入れ子の値は読み飛ばす。
    ''' </summary>
    ''' <param name="objDt">設定先のDataTable（既存の行は残す）</param>
    ''' <param name="strJson">サーバーから受けたJSONの文字列</param>
    ''' <returns>JSON配列として読めなかったときFalse</returns>
    Public Shared Function SetValuesDt(ByVal objDt As DataTable, ByVal strJson As String) As Boolean
        Dim objArr As JArray

        ' Nothing and an empty string return False before any parsing, and the table is left
        ' unchanged.
        If String.IsNullOrEmpty(strJson) Then
            Return False
        End If

        Try
            ' 日付らしい文字列もそのまま文字列として受ける
            Using objReader As New JsonTextReader(New StringReader(strJson))
                ' With date parsing off, text that looks like a date stays a string and is not
                ' turned into a DateTime before it reaches the column.
                objReader.DateParseHandling = DateParseHandling.None
                ' JArray.Load accepts only an array at the root. A root object or malformed text
                ' raises JsonReaderException.
                objArr = JArray.Load(objReader)
            End Using
        Catch ex As JsonReaderException
            ' Only reader errors give False. Any other exception propagates to the caller.
            Return False
        End Try

        For Each objItem As JToken In objArr
            ' Array elements that are not objects, such as bare numbers or nested arrays, add no
            ' row.
            If objItem.Type <> JTokenType.Object Then
                Continue For
            End If
            Dim objRow As DataRow = objDt.NewRow()
            For Each objProp As JProperty In CType(objItem, JObject).Properties()
                ' A value is copied only when its key names an existing column and it is a
                ' non-null scalar. Null values and nested objects leave the column at its default.
                If objDt.Columns.Contains(objProp.Name) AndAlso TypeOf objProp.Value Is JValue _
                    AndAlso objProp.Value.Type <> JTokenType.Null Then
                    objRow(objProp.Name) = CType(objProp.Value, JValue).Value
                End If
            Next
            ' Each object adds a row even when none of its keys matched a column.
            objDt.Rows.Add(objRow)
        Next

        ' True means the text was a JSON array, even an empty one that added no rows.
        Return True
    End Function

End Class
