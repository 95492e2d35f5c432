''' <summary>
''' Decides whether one は or ハ is romanised as the plain "ha" or as the token "{wa}", based on the
''' kana around it. Judge is a pipe-separated string of seven fields, with the kana being read in
''' the fourth. JL3..JL1 and JN1..JN3 supply the fields before and after it. The result is not
''' returned; it is written into strJapen and strRev, which the caller reads after the call. The
''' listed word patterns are checked first, and only when none of them matches do Rev and the two
''' bracket flags decide.
''' </summary>
Module modKanaOfHa

    ''' <summary>
    ''' Each Case rebuilds seven fields from the neighbour parameters but fixes some fields to set
    ''' kana, so it equals Judge only when Judge holds those kana there. The cases are tested top to
    ''' bottom, the first match wins, and every branch sets strRev to "{a}".
    ''' </summary>
    Public Sub Base_Rome_KanaOfHa(ByVal Judge As String, ByVal JL3 As String, ByVal JL2 As String, ByVal JL1 As String, ByVal JN1 As String, ByVal JN2 As String, ByVal JN3 As String, ByVal Rev As String)

        '検索開始
        Select Case Judge

            '-----ha↔wa-----
            Case JL3 & "|" & JL2 & "|お|は|よ|う|" & JN3, JL3 & "|" & JL2 & "|オ|ハ|ヨ|ウ|" & JN3
                ' Example: with JL3 = "x", JL2 = "y" and JN3 = "z", the Judge string
                ' "x|y|お|は|よ|う|z" equals the first expression, so the reading stays "ha".
                strJapen = "ha"
                strRev = "{a}"
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|ば|た|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|バ|タ|" & JN3
                strJapen = "ha"
                strRev = "{a}"
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|れ|る|や", JL3 & "|" & JL2 & "|" & JL1 & "|ハ|レ|ル|ヤ"
                strJapen = "ha"
                strRev = "{a}"
            ' Matches a doubled は, whether it pairs with the field before it or the one after it.
            Case JL3 & "|" & JL2 & "|は|は|" & JN1 & "|" & JN2 & "|" & JN3, JL3 & "|" & JL2 & "|ハ|ハ|" & JN1 & "|" & JN2 & "|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|は|は|" & JN2 & "|" & JN3 _
            , JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ハ|" & JN2 & "|" & JN3
                strJapen = "ha"
                strRev = "{a}"
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|じ|め|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ジ|メ|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|は|じ|ま|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ジ|マ|" & JN3
                strJapen = "ha"
                strRev = "{a}"
            ' The field after ず may be a half-width space, a full-width space or empty, in either
            ' the first or the second slot after ず. A trailing "|" with nothing after it matches
            ' an empty last field.
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|" & JN2 & "| ", JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|" & JN2 & "|　", JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|" & JN2 & "|", JL3 & "|" & JL2 & "|" & JL1 & "|は|ず| |" & JN3, JL3 & "|" & JL2 & "|" & JL1 & _
            "|は|ず|　|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|は|ず||" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|" & JN2 & "| ", JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|" & JN2 & "|　", JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|" & JN2 & "|", JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ| |" & JN3 _
            , JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|　|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ||" & JN3
                strJapen = "ha"
                strRev = "{a}"
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|の|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|を|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|ノ|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|ヲ|" & JN3
                strJapen = "ha"
                strRev = "{a}"
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|も|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|む|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|さ|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|し|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|に|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|れ|" & JN3, JL3 & "|" & JL2 _
            & "|" & JL1 & "|は|ず|か|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|モ|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|ム|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|サ|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|シ|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|ニ|" & JN3 _
            , JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|レ|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|カ|" & JN3
                strJapen = "ha"
                strRev = "{a}"
            ' All three following fields are fixed here, so no JN parameter takes part.
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|ず|し|て", JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ズ|シ|テ"
                strJapen = "ha"
                strRev = "{a}"
            ' Here the preceding field is fixed to る instead of being taken from JL1.
            Case JL3 & "|" & JL2 & "|る|は|ず|" & JN2 & "|" & JN3, JL3 & "|" & JL2 & "|ル|ハ|ズ|" & JN2 & "|" & JN3
                strJapen = "ha"
                strRev = "{a}"
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|な|れ|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|は|な|し|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ナ|レ|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ナ|シ|" & JN3
                strJapen = "ha"
                strRev = "{a}"
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|っ|" & JN2 & "|" & JN3, JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ッ|" & JN2 & "|" & JN3
                strJapen = "ha"
                strRev = "{a}"
            Case JL3 & "|" & JL2 & "|を|は|" & JN1 & "|" & JN2 & "|" & JN3, JL3 & "|" & JL2 & "|ヲ|ハ|" & JN1 & "|" & JN2 & "|" & JN3
                strJapen = "ha"
                strRev = "{a}"
            ' Only the first following field is free; the second and third must be な and い.
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|" & JN1 & "|な|い", JL3 & "|" & JL2 & "|" & JL1 & "|ハ|" & JN1 & "|ナ|イ"
                strJapen = "ha"
                strRev = "{a}"
            Case JL3 & "|" & JL2 & "|" & JL1 & "|は|ら|っ|て", JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ラ|ッ|テ", JL3 & "|" & JL2 & "|" & JL1 & "|は|や|っ|て", JL3 & "|" & JL2 & "|" & JL1 & "|ハ|ヤ|ッ|テ"
                strJapen = "ha"
                strRev = "{a}"
            ' Here the target is the second は of a repeated pair such as はらはら, so both preceding
            ' fields are fixed and only JL3 is free.
            Case JL3 & "|は|ら|は|ら|" & JN2 & "|" & JN3, JL3 & "|ハ|ラ|ハ|ラ|" & JN2 & "|" & JN3, JL3 & "|は|や|は|や|" & JN2 & "|" & JN3, JL3 & "|ハ|ヤ|ハ|ヤ|" & JN2 & "|" & JN3, JL3 & "|は|ば|は|ば|" & JN2 & "|" & JN3, JL3 & "|ハ|バ|ハ|バ|" & JN2 & "|" & JN3, JL3 & "|は|れ|は|れ|" & JN2 & "|" & JN3, JL3 _
            & "|ハ|レ|ハ|レ|" & JN2 & "|" & JN3
                strJapen = "ha"
                strRev = "{a}"

            ' No listed pattern matched, so the result now depends only on Rev and the two bracket
            ' flags.
            Case Else
                Select Case Rev
                    ' For these six tokens the result is "{wa}" in three of the four bracket
                    ' combinations. Example: Rev = "{o}" with BracketsF = False gives "{wa}"
                    ' whatever BracketsB holds.
                    Case "{a}", "{i}", "{u}", "{e}", "{o}", "{n}"
                        If BracketsF = False Then
                            If BracketsB = False Then
                                strJapen = "{wa}"
                                strRev = "{a}"
                            ElseIf BracketsB = True Then
                                strJapen = "{wa}"
                                strRev = "{a}"
                            End If
                        ElseIf BracketsF = True Then
                            If BracketsB = False Then
                                ' BracketsF True with BracketsB False is the one combination that
                                ' keeps "ha" after a vowel or "{n}" token.
                                strJapen = "ha"
                                strRev = "{a}"
                            ElseIf BracketsB = True Then
                                strJapen = "{wa}"
                                strRev = "{a}"
                            End If
                        End If
                    Case "{ts}"
                        strJapen = "ha"
                        strRev = "{a}" '→a
                    ' Any other Rev value, including an empty string, falls back to "ha".
                    Case Else
                        strJapen = "ha"
                        strRev = "{a}" '→a

                End Select
        End Select
    End Sub
End Module
