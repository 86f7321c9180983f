''' <summary>
''' Translates interface text keys into Hebrew, English or Arabic through a shared table loaded
''' lazily from an embedded resource, and adds right-to-left message box flags for Hebrew and
''' Arabic. Both SelectValue overloads load the table on first use, match its Key column and read
''' the column for the chosen language.
''' </summary>
Public Class cDictionary
    ''' <summary>
    ''' Shared by all callers and Nothing until InsertDictionary runs, which both lookups trigger on
    ''' demand.
    ''' </summary>
    Public Shared DtDictionary As DataTable

    Public Shared Function MsgBoxStyle_Fun(SelMsgBoxStyle As MsgBoxStyle, SelInterfaceLanguage As Byte) As Integer
        Select Case SelInterfaceLanguage
            Case cLanguage.Hebrew, cLanguage.Arabic
                ' Adds the MsgBoxRtlReading (1048576) and MsgBoxRight (524288) flags so the text
                ' reads right to left and aligns right; other languages get the style unchanged.
                MsgBoxStyle_Fun = 1048576 + SelMsgBoxStyle + 524288
            Case Else
                MsgBoxStyle_Fun = SelMsgBoxStyle
        End Select
    End Function
#Region "DataBase"
    Public Shared Sub InsertDictionary()
        DtDictionary = ConvertSimpleTextToDataTable(My.Resources.Dictionary)
    End Sub
    Public Shared Function SelectValue(Key As String, lang As Byte) As String
        SelectValue = ""
        ' A key containing an apostrophe is returned as given, untrimmed and not looked up.
        If Key.Contains("'") Then
            Key = Key
            Return Key
        End If
        Key = Key.Trim
        If DtDictionary Is Nothing Then
            InsertDictionary()
        End If
        Dim dr As DataRow() = DtDictionary.Select("Key='" & Key & "'")
        ' An unknown key comes back tagged with a language prefix, e.g. key Save in English gives
        ' E_Save, so untranslated text stands out.
        If dr.Length = 0 Then
            Select Case lang
                Case cLanguage.Hebrew
                    SelectValue = "ע_" & Key
                Case cLanguage.English
                    SelectValue = "E_" & Key
                Case cLanguage.Arabic
                    SelectValue = "ع_" & Key
                Case Else
                    SelectValue = "?_" & Key
            End Select
            Return SelectValue
        End If

        Select Case lang
            Case cLanguage.Hebrew
                SelectValue = dr(0)("Hebrew")
            Case cLanguage.English
                SelectValue = dr(0)("English")
            Case cLanguage.Arabic
                SelectValue = dr(0)("Arabic")
            Case Else
                SelectValue = Key
        End Select
        Return SelectValue
    End Function

    ''' <summary>
    ''' Builds a sentence from several keys: an element equal to vbCrLf becomes a line break,
    ''' apostrophes are doubled for the filter, and unknown keys pass through untranslated.
    ''' </summary>
    Public Shared Function SelectValue(lang As Byte, ParamArray Key() As String) As String
        SelectValue = ""
        If DtDictionary Is Nothing Then
            InsertDictionary()
        End If

        Select Case lang
            Case cLanguage.Hebrew
                For Each Key1 As String In Key
                    If Key1 = vbCrLf Then
                        SelectValue &= vbCrLf
                        Continue For
                    End If
                    Dim dr = DtDictionary.Select("Key='" & Key1.Replace("'", "''") & "'")
                    If dr.Length = 0 Then
                        SelectValue &= Key1
                    Else
                        SelectValue &= dr(0)("Hebrew").ToString
                    End If
                Next
            Case cLanguage.English
                ' English and Arabic walk the keys from last to first, and English puts a space
                ' before each piece, so keys (A, B) with translations tA and tB give " tB tA".
                For i = Key.Length - 1 To 0 Step -1
                    If Key(i) = vbCrLf Then
                        SelectValue &= vbCrLf
                        Continue For
                    End If
                    Dim dr = DtDictionary.Select("Key='" & Key(i).Replace("'", "''") & "'")
                    If dr.Length = 0 Then
                        SelectValue &= " " & Key(i)
                    Else
                        SelectValue += " " + dr(0)("English")
                    End If
                Next
            Case cLanguage.Arabic
                For i = Key.Length - 1 To 0 Step -1
                    If Key(i) = vbCrLf Then
                        SelectValue &= vbCrLf
                        Continue For
                    End If
                    Dim dr = DtDictionary.Select("Key='" & Key(i).Replace("'", "''") & "'")
                    If dr.Length = 0 Then
                        SelectValue &= Key(i)
                    Else
                        SelectValue &= dr(0)("Arabic").ToString
                    End If
                Next
            Case Else
                For Each Key1 In Key
                    SelectValue &= Key1
                Next
        End Select
        Return SelectValue
    End Function
#End Region
End Class
