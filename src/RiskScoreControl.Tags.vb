' Looks up cells by their tag on the first sheet of SprYokchang2 and keeps each one in a matching
' field of YkCell, so other code in the class can reach a cell by field name instead of by row and
' column. GetYokchangTag does all the lookups in one pass. It returns nothing itself; its result
' is the filled YkCell fields. The tags must already be set on the sheet when it runs, and any
' code that reads YkCell depends on it having run first. The lookups happen once, so a tag added
' or changed on the sheet later is not picked up until the method is called again.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win

Imports pelnodexCalculateStructure.pelnodexCalcuateStruct
Imports calviNo.modCommonForm

Imports pelnodexModCommon.clsMathCommon
Imports pelnodexModCommon.clsVS
Imports DevExpress.XtraEditors
Imports System.Windows.Forms.AxHost
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class RiskScoreControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each assignment stores what the lookup returns without checking it, and nothing here reports
    ''' a tag that is missing from the sheet. A misspelt tag therefore only shows up later, where
    ''' the field is used. The lookups are independent of one another, so their order here carries
    ''' no meaning.
    ''' </summary>
    Private Sub GetYokchangTag()
        ' Only sheet index 0 is searched, so a tag placed on any other sheet of SprYokchang2 is
        ' never found by this method.
        With SprYokchang2.Sheets(0)
            ' Passing Nothing as the starting cell makes every search begin at the top of the
            ' sheet rather than after the previous match. If two cells share a tag, the field gets
            ' the first one the search meets. The six T-suffixed tags, T1 to T6, form their own
            ' series ahead of the plain numbered run.
            YkCell.B2_1_T1 = .GetCellFromTag(Nothing, "B2_1_T1")
            YkCell.B2_1_T2 = .GetCellFromTag(Nothing, "B2_1_T2")
            YkCell.B2_1_T3 = .GetCellFromTag(Nothing, "B2_1_T3")
            YkCell.B2_1_T4 = .GetCellFromTag(Nothing, "B2_1_T4")
            YkCell.B2_1_T5 = .GetCellFromTag(Nothing, "B2_1_T5")
            YkCell.B2_1_T6 = .GetCellFromTag(Nothing, "B2_1_T6")
            ' The numbered tags run without gaps from B2_1_1 to B2_1_67, one field per tag.
            ' Nothing loops over the numbers, so a new tag in this series on the sheet also needs
            ' its own field on YkCell and its own line here.
            YkCell.B2_1_1 = .GetCellFromTag(Nothing, "B2_1_1")
            YkCell.B2_1_2 = .GetCellFromTag(Nothing, "B2_1_2")
            YkCell.B2_1_3 = .GetCellFromTag(Nothing, "B2_1_3")
            YkCell.B2_1_4 = .GetCellFromTag(Nothing, "B2_1_4")
            YkCell.B2_1_5 = .GetCellFromTag(Nothing, "B2_1_5")
            YkCell.B2_1_6 = .GetCellFromTag(Nothing, "B2_1_6")
            YkCell.B2_1_7 = .GetCellFromTag(Nothing, "B2_1_7")
            YkCell.B2_1_8 = .GetCellFromTag(Nothing, "B2_1_8")
            YkCell.B2_1_9 = .GetCellFromTag(Nothing, "B2_1_9")
            YkCell.B2_1_10 = .GetCellFromTag(Nothing, "B2_1_10")
            YkCell.B2_1_11 = .GetCellFromTag(Nothing, "B2_1_11")
            YkCell.B2_1_12 = .GetCellFromTag(Nothing, "B2_1_12")
            YkCell.B2_1_13 = .GetCellFromTag(Nothing, "B2_1_13")
            YkCell.B2_1_14 = .GetCellFromTag(Nothing, "B2_1_14")
            YkCell.B2_1_15 = .GetCellFromTag(Nothing, "B2_1_15")
            YkCell.B2_1_16 = .GetCellFromTag(Nothing, "B2_1_16")
            YkCell.B2_1_17 = .GetCellFromTag(Nothing, "B2_1_17")
            YkCell.B2_1_18 = .GetCellFromTag(Nothing, "B2_1_18")
            YkCell.B2_1_19 = .GetCellFromTag(Nothing, "B2_1_19")
            YkCell.B2_1_20 = .GetCellFromTag(Nothing, "B2_1_20")
            YkCell.B2_1_21 = .GetCellFromTag(Nothing, "B2_1_21")
            YkCell.B2_1_22 = .GetCellFromTag(Nothing, "B2_1_22")
            YkCell.B2_1_23 = .GetCellFromTag(Nothing, "B2_1_23")
            YkCell.B2_1_24 = .GetCellFromTag(Nothing, "B2_1_24")
            YkCell.B2_1_25 = .GetCellFromTag(Nothing, "B2_1_25")
            YkCell.B2_1_26 = .GetCellFromTag(Nothing, "B2_1_26")
            YkCell.B2_1_27 = .GetCellFromTag(Nothing, "B2_1_27")
            YkCell.B2_1_28 = .GetCellFromTag(Nothing, "B2_1_28")
            YkCell.B2_1_29 = .GetCellFromTag(Nothing, "B2_1_29")
            YkCell.B2_1_30 = .GetCellFromTag(Nothing, "B2_1_30")
            YkCell.B2_1_31 = .GetCellFromTag(Nothing, "B2_1_31")
            YkCell.B2_1_32 = .GetCellFromTag(Nothing, "B2_1_32")
            YkCell.B2_1_33 = .GetCellFromTag(Nothing, "B2_1_33")
            YkCell.B2_1_34 = .GetCellFromTag(Nothing, "B2_1_34")
            YkCell.B2_1_35 = .GetCellFromTag(Nothing, "B2_1_35")
            YkCell.B2_1_36 = .GetCellFromTag(Nothing, "B2_1_36")
            YkCell.B2_1_37 = .GetCellFromTag(Nothing, "B2_1_37")
            YkCell.B2_1_38 = .GetCellFromTag(Nothing, "B2_1_38")
            YkCell.B2_1_39 = .GetCellFromTag(Nothing, "B2_1_39")
            YkCell.B2_1_40 = .GetCellFromTag(Nothing, "B2_1_40")
            YkCell.B2_1_41 = .GetCellFromTag(Nothing, "B2_1_41")
            YkCell.B2_1_42 = .GetCellFromTag(Nothing, "B2_1_42")
            YkCell.B2_1_43 = .GetCellFromTag(Nothing, "B2_1_43")
            YkCell.B2_1_44 = .GetCellFromTag(Nothing, "B2_1_44")
            YkCell.B2_1_45 = .GetCellFromTag(Nothing, "B2_1_45")
            YkCell.B2_1_46 = .GetCellFromTag(Nothing, "B2_1_46")
            YkCell.B2_1_47 = .GetCellFromTag(Nothing, "B2_1_47")
            YkCell.B2_1_48 = .GetCellFromTag(Nothing, "B2_1_48")
            YkCell.B2_1_49 = .GetCellFromTag(Nothing, "B2_1_49")
            YkCell.B2_1_50 = .GetCellFromTag(Nothing, "B2_1_50")
            YkCell.B2_1_51 = .GetCellFromTag(Nothing, "B2_1_51")
            YkCell.B2_1_52 = .GetCellFromTag(Nothing, "B2_1_52")
            YkCell.B2_1_53 = .GetCellFromTag(Nothing, "B2_1_53")
            YkCell.B2_1_54 = .GetCellFromTag(Nothing, "B2_1_54")
            YkCell.B2_1_55 = .GetCellFromTag(Nothing, "B2_1_55")
            YkCell.B2_1_56 = .GetCellFromTag(Nothing, "B2_1_56")
            YkCell.B2_1_57 = .GetCellFromTag(Nothing, "B2_1_57")
            YkCell.B2_1_58 = .GetCellFromTag(Nothing, "B2_1_58")
            YkCell.B2_1_59 = .GetCellFromTag(Nothing, "B2_1_59")
            YkCell.B2_1_60 = .GetCellFromTag(Nothing, "B2_1_60")
            YkCell.B2_1_61 = .GetCellFromTag(Nothing, "B2_1_61")
            YkCell.B2_1_62 = .GetCellFromTag(Nothing, "B2_1_62")
            YkCell.B2_1_63 = .GetCellFromTag(Nothing, "B2_1_63")
            YkCell.B2_1_64 = .GetCellFromTag(Nothing, "B2_1_64")
            YkCell.B2_1_65 = .GetCellFromTag(Nothing, "B2_1_65")
            YkCell.B2_1_66 = .GetCellFromTag(Nothing, "B2_1_66")
            YkCell.B2_1_67 = .GetCellFromTag(Nothing, "B2_1_67")

            ' From here the tags are Korean strings, each group numbered from 1. Each string must
            ' match the sheet's tag exactly, since a tag that differs is not found.
            YkCell.Kidong1 = .GetCellFromTag(Nothing, "기동력1")
            YkCell.Kidong2 = .GetCellFromTag(Nothing, "기동력2")
            YkCell.Kidong3 = .GetCellFromTag(Nothing, "기동력3")
            YkCell.Kidong4 = .GetCellFromTag(Nothing, "기동력4")
            ' Like the group above, this one has four cells, numbered 1 to 4.
            YkCell.Youngyang1 = .GetCellFromTag(Nothing, "영양1")
            YkCell.Youngyang2 = .GetCellFromTag(Nothing, "영양2")
            YkCell.Youngyang3 = .GetCellFromTag(Nothing, "영양3")
            YkCell.Youngyang4 = .GetCellFromTag(Nothing, "영양4")
            ' This group has three cells, Machal1 to Machal3, where the groups before and after it
            ' have four each; a fourth cell would need both a tag on the sheet and a new line.
            YkCell.Machal1 = .GetCellFromTag(Nothing, "마찰1")
            YkCell.Machal2 = .GetCellFromTag(Nothing, "마찰2")
            YkCell.Machal3 = .GetCellFromTag(Nothing, "마찰3")
            YkCell.Gamgak1 = .GetCellFromTag(Nothing, "감각1")
            YkCell.Gamgak2 = .GetCellFromTag(Nothing, "감각2")
            YkCell.Gamgak3 = .GetCellFromTag(Nothing, "감각3")
            YkCell.Gamgak4 = .GetCellFromTag(Nothing, "감각4")
            ' Seubki and Hwaldong follow the same four-cell pattern as the groups above.
            YkCell.Seubki1 = .GetCellFromTag(Nothing, "습기1")
            YkCell.Seubki2 = .GetCellFromTag(Nothing, "습기2")
            YkCell.Seubki3 = .GetCellFromTag(Nothing, "습기3")
            YkCell.Seubki4 = .GetCellFromTag(Nothing, "습기4")
            YkCell.Hwaldong1 = .GetCellFromTag(Nothing, "활동1")
            YkCell.Hwaldong2 = .GetCellFromTag(Nothing, "활동2")
            YkCell.Hwaldong3 = .GetCellFromTag(Nothing, "활동3")
            YkCell.Hwaldong4 = .GetCellFromTag(Nothing, "활동4")
            ' Valuer and TotalScore each map to a single cell, not a numbered run.
            YkCell.Valuer = .GetCellFromTag(Nothing, "평가자")
            YkCell.TotalScore = .GetCellFromTag(Nothing, "총점")
            ' KwaYmd1 to KwaYmd3 and KwaSign1 to KwaSign3 each have three cells, with Sign as a
            ' single cell between them; the two runs line up only through their matching numbers.
            YkCell.KwaYmd1 = .GetCellFromTag(Nothing, "과거력1")
            YkCell.KwaYmd2 = .GetCellFromTag(Nothing, "과거력2")
            YkCell.KwaYmd3 = .GetCellFromTag(Nothing, "과거력3")
            YkCell.Sign = .GetCellFromTag(Nothing, "서명")
            YkCell.KwaSign1 = .GetCellFromTag(Nothing, "서명과거력1")
            YkCell.KwaSign2 = .GetCellFromTag(Nothing, "서명과거력2")
            YkCell.KwaSign3 = .GetCellFromTag(Nothing, "서명과거력3")

        End With
    End Sub

End Class
