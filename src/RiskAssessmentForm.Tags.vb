' Looks up the tagged cells of the first sheet of the SprYokchang spread and stores each one in a
' matching field of YkCell, so that other code can reach a form position through a named field
' instead of a row and column. The work is one method, which makes one independent tag lookup per
' field, in a fixed order with no branching. Every field is overwritten on each call, so the
' fields reflect the sheet's tags as they stand at the moment the method runs. Any code that reads
' a YkCell field depends on this method having already run against the finished sheet layout.
Imports FarPoint.Win.Spread

Partial Public Class RiskAssessmentForm
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Rebinds every YkCell field in a single pass; calling it again after the sheet layout changes
    ''' refreshes all the bindings at once rather than merging with earlier results.
    ''' </summary>
    Private Sub GetYokchangTag()
        ' Only Sheets(0) is searched, so a tag placed on any other sheet of SprYokchang is never
        ' found by these lookups.
        With SprYokchang.Sheets(0)
            ' Passing Nothing as the start cell makes each lookup begin from the start of the
            ' sheet instead of continuing from a previous match; this run binds the six T-suffixed
            ' tags, T1 through T6.
            YkCell.B1_1_T1 = .GetCellFromTag(Nothing, "B1_1_T1")
            YkCell.B1_1_T2 = .GetCellFromTag(Nothing, "B1_1_T2")
            YkCell.B1_1_T3 = .GetCellFromTag(Nothing, "B1_1_T3")
            YkCell.B1_1_T4 = .GetCellFromTag(Nothing, "B1_1_T4")
            YkCell.B1_1_T5 = .GetCellFromTag(Nothing, "B1_1_T5")
            YkCell.B1_1_T6 = .GetCellFromTag(Nothing, "B1_1_T6")
            ' The numbered run covers 47 tags, B1_1_1 through B1_1_47, with no gaps. Adding a cell
            ' needs both a new YkCell field and a new line here, with the tag text matching the
            ' sheet character for character.
            YkCell.B1_1_1 = .GetCellFromTag(Nothing, "B1_1_1")
            YkCell.B1_1_2 = .GetCellFromTag(Nothing, "B1_1_2")
            YkCell.B1_1_3 = .GetCellFromTag(Nothing, "B1_1_3")
            YkCell.B1_1_4 = .GetCellFromTag(Nothing, "B1_1_4")
            YkCell.B1_1_5 = .GetCellFromTag(Nothing, "B1_1_5")
            YkCell.B1_1_6 = .GetCellFromTag(Nothing, "B1_1_6")
            YkCell.B1_1_7 = .GetCellFromTag(Nothing, "B1_1_7")
            YkCell.B1_1_8 = .GetCellFromTag(Nothing, "B1_1_8")
            YkCell.B1_1_9 = .GetCellFromTag(Nothing, "B1_1_9")
            YkCell.B1_1_10 = .GetCellFromTag(Nothing, "B1_1_10")
            YkCell.B1_1_11 = .GetCellFromTag(Nothing, "B1_1_11")
            YkCell.B1_1_12 = .GetCellFromTag(Nothing, "B1_1_12")
            YkCell.B1_1_13 = .GetCellFromTag(Nothing, "B1_1_13")
            YkCell.B1_1_14 = .GetCellFromTag(Nothing, "B1_1_14")
            YkCell.B1_1_15 = .GetCellFromTag(Nothing, "B1_1_15")
            YkCell.B1_1_16 = .GetCellFromTag(Nothing, "B1_1_16")
            YkCell.B1_1_17 = .GetCellFromTag(Nothing, "B1_1_17")
            YkCell.B1_1_18 = .GetCellFromTag(Nothing, "B1_1_18")
            YkCell.B1_1_19 = .GetCellFromTag(Nothing, "B1_1_19")
            YkCell.B1_1_20 = .GetCellFromTag(Nothing, "B1_1_20")
            YkCell.B1_1_21 = .GetCellFromTag(Nothing, "B1_1_21")
            YkCell.B1_1_22 = .GetCellFromTag(Nothing, "B1_1_22")
            YkCell.B1_1_23 = .GetCellFromTag(Nothing, "B1_1_23")
            YkCell.B1_1_24 = .GetCellFromTag(Nothing, "B1_1_24")
            YkCell.B1_1_25 = .GetCellFromTag(Nothing, "B1_1_25")
            YkCell.B1_1_26 = .GetCellFromTag(Nothing, "B1_1_26")
            YkCell.B1_1_27 = .GetCellFromTag(Nothing, "B1_1_27")
            YkCell.B1_1_28 = .GetCellFromTag(Nothing, "B1_1_28")
            YkCell.B1_1_29 = .GetCellFromTag(Nothing, "B1_1_29")
            YkCell.B1_1_30 = .GetCellFromTag(Nothing, "B1_1_30")
            YkCell.B1_1_31 = .GetCellFromTag(Nothing, "B1_1_31")
            YkCell.B1_1_32 = .GetCellFromTag(Nothing, "B1_1_32")
            YkCell.B1_1_33 = .GetCellFromTag(Nothing, "B1_1_33")
            YkCell.B1_1_34 = .GetCellFromTag(Nothing, "B1_1_34")
            YkCell.B1_1_35 = .GetCellFromTag(Nothing, "B1_1_35")
            YkCell.B1_1_36 = .GetCellFromTag(Nothing, "B1_1_36")
            YkCell.B1_1_37 = .GetCellFromTag(Nothing, "B1_1_37")
            YkCell.B1_1_38 = .GetCellFromTag(Nothing, "B1_1_38")
            YkCell.B1_1_39 = .GetCellFromTag(Nothing, "B1_1_39")
            YkCell.B1_1_40 = .GetCellFromTag(Nothing, "B1_1_40")
            YkCell.B1_1_41 = .GetCellFromTag(Nothing, "B1_1_41")
            YkCell.B1_1_42 = .GetCellFromTag(Nothing, "B1_1_42")
            YkCell.B1_1_43 = .GetCellFromTag(Nothing, "B1_1_43")
            YkCell.B1_1_44 = .GetCellFromTag(Nothing, "B1_1_44")
            YkCell.B1_1_45 = .GetCellFromTag(Nothing, "B1_1_45")
            YkCell.B1_1_46 = .GetCellFromTag(Nothing, "B1_1_46")
            YkCell.B1_1_47 = .GetCellFromTag(Nothing, "B1_1_47")
            ' From here the tags are Korean strings grouped by number: the Kidong, Youngyang,
            ' Gamgak, Seubki and Hwaldong groups have four cells each, while Machal has three.
            ' Editing a tag in the sheet design without editing the literal here breaks that
            ' field's binding.
            YkCell.Kidong1 = .GetCellFromTag(Nothing, "기동력1")
            YkCell.Kidong2 = .GetCellFromTag(Nothing, "기동력2")
            YkCell.Kidong3 = .GetCellFromTag(Nothing, "기동력3")
            YkCell.Kidong4 = .GetCellFromTag(Nothing, "기동력4")
            YkCell.Youngyang1 = .GetCellFromTag(Nothing, "영양1")
            YkCell.Youngyang2 = .GetCellFromTag(Nothing, "영양2")
            YkCell.Youngyang3 = .GetCellFromTag(Nothing, "영양3")
            YkCell.Youngyang4 = .GetCellFromTag(Nothing, "영양4")
            YkCell.Machal1 = .GetCellFromTag(Nothing, "마찰1")
            YkCell.Machal2 = .GetCellFromTag(Nothing, "마찰2")
            YkCell.Machal3 = .GetCellFromTag(Nothing, "마찰3")
            YkCell.Gamgak1 = .GetCellFromTag(Nothing, "감각1")
            YkCell.Gamgak2 = .GetCellFromTag(Nothing, "감각2")
            YkCell.Gamgak3 = .GetCellFromTag(Nothing, "감각3")
            YkCell.Gamgak4 = .GetCellFromTag(Nothing, "감각4")
            YkCell.Seubki1 = .GetCellFromTag(Nothing, "습기1")
            YkCell.Seubki2 = .GetCellFromTag(Nothing, "습기2")
            YkCell.Seubki3 = .GetCellFromTag(Nothing, "습기3")
            YkCell.Seubki4 = .GetCellFromTag(Nothing, "습기4")
            YkCell.Hwaldong1 = .GetCellFromTag(Nothing, "활동1")
            YkCell.Hwaldong2 = .GetCellFromTag(Nothing, "활동2")
            YkCell.Hwaldong3 = .GetCellFromTag(Nothing, "활동3")
            YkCell.Hwaldong4 = .GetCellFromTag(Nothing, "활동4")
            ' Valuer and TotalScore are single cells, not numbered groups.
            YkCell.Valuer = .GetCellFromTag(Nothing, "평가자")
            YkCell.TotalScore = .GetCellFromTag(Nothing, "총점")
            ' KwaYmd runs from 1 to 3, the same numbering as the KwaSign fields bound below.
            YkCell.KwaYmd1 = .GetCellFromTag(Nothing, "과거력1")
            YkCell.KwaYmd2 = .GetCellFromTag(Nothing, "과거력2")
            YkCell.KwaYmd3 = .GetCellFromTag(Nothing, "과거력3")
            ' Sign is bound on its own, apart from the three numbered KwaSign cells that follow
            ' it.
            YkCell.Sign = .GetCellFromTag(Nothing, "서명")
            YkCell.KwaSign1 = .GetCellFromTag(Nothing, "서명과거력1")
            YkCell.KwaSign2 = .GetCellFromTag(Nothing, "서명과거력2")
            YkCell.KwaSign3 = .GetCellFromTag(Nothing, "서명과거력3")
        End With
    End Sub

End Class
