Imports cspCalculateStructure.cCSSCalculate
Imports cspModCommon.modCommonEvent
Imports cspModCommon.modStartup
Imports cspModCommon.modConstant
Imports cspModCommon.modControl
Imports cspModCommon.modConnection
Imports cspModCommon.modPosition
Imports cspModComSpread.modComSpread
Imports cspVarSetup.modCISO
Imports cspVarSetup.modCOMMON
Imports cspVarSetup.modUtility
Imports cspVarSetup.modVariable
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.InputMap
Imports ConvenientLib.CnvN
Imports ConvenientLib.TextIO
Imports ConvenientLib.ChkF
Imports ConvenientLib.ChkE
Imports ConvenientLib.CnvE
Imports ConvenientLib.C1Exc
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports FarPoint.Win

Partial Public Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Links each B2_1_ field of Yokchang02 to the cell on SprYokchang2 whose Tag matches the
    ''' string given here. The match is by text, so renaming a cell's Tag or a string here must be
    ''' done on both sides. Only sheet 0 is searched, so a tagged cell moved to another sheet is not
    ''' picked up.
    ''' </summary>
    Sub GetYokchang02chgTag()
        ' Passing Nothing as the start cell makes each search begin at the top of the sheet.
        ' Because one Cell comes back per call, a tag repeated on several cells links only one of
        ' them.
        With SprYokchang2.Sheets(0)
            ' There are 73 lookups: the six T tags, then the tags numbered 1 to 67. Each lookup is
            ' independent, so the order of these lines has no effect.
            Yokchang02.B2_1_T1 = .GetCellFromTag(Nothing, "B2_1_T1")
            ' B2_1_T2 onward follow the pattern of B2_1_T1, where the field name and the tag
            ' string are spelled alike. A line whose string does not match its field still
            ' compiles, and it binds whichever cell carries that other tag.
            Yokchang02.B2_1_T2 = .GetCellFromTag(Nothing, "B2_1_T2")
            Yokchang02.B2_1_T3 = .GetCellFromTag(Nothing, "B2_1_T3")
            Yokchang02.B2_1_T4 = .GetCellFromTag(Nothing, "B2_1_T4")
            Yokchang02.B2_1_T5 = .GetCellFromTag(Nothing, "B2_1_T5")
            Yokchang02.B2_1_T6 = .GetCellFromTag(Nothing, "B2_1_T6")
            ' Numbered tags start here at 1, after the six T tags. The D1_ and D2_ lists below
            ' start at 0 instead, so index arithmetic cannot be shared between them.
            Yokchang02.B2_1_1 = .GetCellFromTag(Nothing, "B2_1_1")
            Yokchang02.B2_1_2 = .GetCellFromTag(Nothing, "B2_1_2")
            Yokchang02.B2_1_3 = .GetCellFromTag(Nothing, "B2_1_3")
            Yokchang02.B2_1_4 = .GetCellFromTag(Nothing, "B2_1_4")
            Yokchang02.B2_1_5 = .GetCellFromTag(Nothing, "B2_1_5")
            Yokchang02.B2_1_6 = .GetCellFromTag(Nothing, "B2_1_6")
            Yokchang02.B2_1_7 = .GetCellFromTag(Nothing, "B2_1_7")
            Yokchang02.B2_1_8 = .GetCellFromTag(Nothing, "B2_1_8")
            Yokchang02.B2_1_9 = .GetCellFromTag(Nothing, "B2_1_9")
            ' From here the numbers have two digits with no zero padding. B2_1_1 and B2_1_10 are
            ' different whole strings, and each string must equal a cell's Tag exactly; sharing a
            ' prefix is not enough.
            Yokchang02.B2_1_10 = .GetCellFromTag(Nothing, "B2_1_10")
            Yokchang02.B2_1_11 = .GetCellFromTag(Nothing, "B2_1_11")
            Yokchang02.B2_1_12 = .GetCellFromTag(Nothing, "B2_1_12")
            Yokchang02.B2_1_13 = .GetCellFromTag(Nothing, "B2_1_13")
            Yokchang02.B2_1_14 = .GetCellFromTag(Nothing, "B2_1_14")
            Yokchang02.B2_1_15 = .GetCellFromTag(Nothing, "B2_1_15")
            Yokchang02.B2_1_16 = .GetCellFromTag(Nothing, "B2_1_16")
            Yokchang02.B2_1_17 = .GetCellFromTag(Nothing, "B2_1_17")
            Yokchang02.B2_1_18 = .GetCellFromTag(Nothing, "B2_1_18")
            Yokchang02.B2_1_19 = .GetCellFromTag(Nothing, "B2_1_19")
            Yokchang02.B2_1_20 = .GetCellFromTag(Nothing, "B2_1_20")
            Yokchang02.B2_1_21 = .GetCellFromTag(Nothing, "B2_1_21")
            Yokchang02.B2_1_22 = .GetCellFromTag(Nothing, "B2_1_22")
            Yokchang02.B2_1_23 = .GetCellFromTag(Nothing, "B2_1_23")
            Yokchang02.B2_1_24 = .GetCellFromTag(Nothing, "B2_1_24")
            Yokchang02.B2_1_25 = .GetCellFromTag(Nothing, "B2_1_25")
            Yokchang02.B2_1_26 = .GetCellFromTag(Nothing, "B2_1_26")
            Yokchang02.B2_1_27 = .GetCellFromTag(Nothing, "B2_1_27")
            Yokchang02.B2_1_28 = .GetCellFromTag(Nothing, "B2_1_28")
            Yokchang02.B2_1_29 = .GetCellFromTag(Nothing, "B2_1_29")
            ' Each field is overwritten on every call. Running the method again after the sheet's
            ' tags change rebinds every field to the current cells rather than keeping earlier
            ' ones.
            Yokchang02.B2_1_30 = .GetCellFromTag(Nothing, "B2_1_30")
            Yokchang02.B2_1_31 = .GetCellFromTag(Nothing, "B2_1_31")
            Yokchang02.B2_1_32 = .GetCellFromTag(Nothing, "B2_1_32")
            Yokchang02.B2_1_33 = .GetCellFromTag(Nothing, "B2_1_33")
            Yokchang02.B2_1_34 = .GetCellFromTag(Nothing, "B2_1_34")
            Yokchang02.B2_1_35 = .GetCellFromTag(Nothing, "B2_1_35")
            Yokchang02.B2_1_36 = .GetCellFromTag(Nothing, "B2_1_36")
            Yokchang02.B2_1_37 = .GetCellFromTag(Nothing, "B2_1_37")
            Yokchang02.B2_1_38 = .GetCellFromTag(Nothing, "B2_1_38")
            Yokchang02.B2_1_39 = .GetCellFromTag(Nothing, "B2_1_39")
            Yokchang02.B2_1_40 = .GetCellFromTag(Nothing, "B2_1_40")
            Yokchang02.B2_1_41 = .GetCellFromTag(Nothing, "B2_1_41")
            Yokchang02.B2_1_42 = .GetCellFromTag(Nothing, "B2_1_42")
            Yokchang02.B2_1_43 = .GetCellFromTag(Nothing, "B2_1_43")
            Yokchang02.B2_1_44 = .GetCellFromTag(Nothing, "B2_1_44")
            Yokchang02.B2_1_45 = .GetCellFromTag(Nothing, "B2_1_45")
            Yokchang02.B2_1_46 = .GetCellFromTag(Nothing, "B2_1_46")
            Yokchang02.B2_1_47 = .GetCellFromTag(Nothing, "B2_1_47")
            Yokchang02.B2_1_48 = .GetCellFromTag(Nothing, "B2_1_48")
            Yokchang02.B2_1_49 = .GetCellFromTag(Nothing, "B2_1_49")
            ' Every call scans from the top again. The work of this method therefore grows with
            ' both the sheet size and the number of lookups, and each line added here adds one
            ' more full scan.
            Yokchang02.B2_1_50 = .GetCellFromTag(Nothing, "B2_1_50")
            Yokchang02.B2_1_51 = .GetCellFromTag(Nothing, "B2_1_51")
            Yokchang02.B2_1_52 = .GetCellFromTag(Nothing, "B2_1_52")
            Yokchang02.B2_1_53 = .GetCellFromTag(Nothing, "B2_1_53")
            Yokchang02.B2_1_54 = .GetCellFromTag(Nothing, "B2_1_54")
            Yokchang02.B2_1_55 = .GetCellFromTag(Nothing, "B2_1_55")
            Yokchang02.B2_1_56 = .GetCellFromTag(Nothing, "B2_1_56")
            Yokchang02.B2_1_57 = .GetCellFromTag(Nothing, "B2_1_57")
            Yokchang02.B2_1_58 = .GetCellFromTag(Nothing, "B2_1_58")
            Yokchang02.B2_1_59 = .GetCellFromTag(Nothing, "B2_1_59")
            Yokchang02.B2_1_60 = .GetCellFromTag(Nothing, "B2_1_60")
            Yokchang02.B2_1_61 = .GetCellFromTag(Nothing, "B2_1_61")
            Yokchang02.B2_1_62 = .GetCellFromTag(Nothing, "B2_1_62")
            Yokchang02.B2_1_63 = .GetCellFromTag(Nothing, "B2_1_63")
            Yokchang02.B2_1_64 = .GetCellFromTag(Nothing, "B2_1_64")
            Yokchang02.B2_1_65 = .GetCellFromTag(Nothing, "B2_1_65")
            Yokchang02.B2_1_66 = .GetCellFromTag(Nothing, "B2_1_66")
            ' B2_1_67 is the last numbered tag. A new field such as B2_1_68 on Yokchang02 is not
            ' assigned by this method until a matching line is added here.
            Yokchang02.B2_1_67 = .GetCellFromTag(Nothing, "B2_1_67")
        End With
    End Sub


    ''' <summary>
    ''' Links the MMSE cell fields for one grid chosen by gubun. A value of 0 binds MmseChangeSpread
    ''' into MMSEKCellChg (D1_0 to D1_42, 43 cells). A value of 1 binds sprMMSEred, and 2 binds
    ''' sprMMSEblue, into MMSE2CellChg (D2_0 to D2_41, 42 cells). Any other value does nothing and
    ''' leaves both field sets as they were.
    ''' </summary>
    Sub GetMMSEChgTag(ByVal gubun As Integer)
        ' Only the exact values 0, 1 and 2 reach a branch. For example, gubun = 3 or gubun = -1
        ' fails all three tests, so no field is rebound and no error is raised.
        If gubun = 0 Then
            ' Within this method only this branch writes MMSEKCellChg, and it always reads from
            ' MmseChangeSpread. Switching between the red and blue grids never changes the D1
            ' fields.
            With MmseChangeSpread.Sheets(0)
                ' The D1 list runs one tag past the D2 list, and D1_42 has no D2 counterpart. Code
                ' that walks both field sets cannot assume they have the same length.
                MMSEKCellChg.D1_0 = .GetCellFromTag(Nothing, "D1_0")
                ' Tags run from D1_0 to D1_42 with no gaps. The blank lines split them into blocks
                ' of 13, 12, 12 and 6 lookups (0 to 12, 13 to 24, 25 to 36 and 37 to 42), which
                ' add up to 43. The blank lines have no effect on the result.
                MMSEKCellChg.D1_1 = .GetCellFromTag(Nothing, "D1_1")
                MMSEKCellChg.D1_2 = .GetCellFromTag(Nothing, "D1_2")
                MMSEKCellChg.D1_3 = .GetCellFromTag(Nothing, "D1_3")
                MMSEKCellChg.D1_4 = .GetCellFromTag(Nothing, "D1_4")
                MMSEKCellChg.D1_5 = .GetCellFromTag(Nothing, "D1_5")
                MMSEKCellChg.D1_6 = .GetCellFromTag(Nothing, "D1_6")
                MMSEKCellChg.D1_7 = .GetCellFromTag(Nothing, "D1_7")
                MMSEKCellChg.D1_8 = .GetCellFromTag(Nothing, "D1_8")
                MMSEKCellChg.D1_9 = .GetCellFromTag(Nothing, "D1_9")
                MMSEKCellChg.D1_10 = .GetCellFromTag(Nothing, "D1_10")
                MMSEKCellChg.D1_11 = .GetCellFromTag(Nothing, "D1_11")
                MMSEKCellChg.D1_12 = .GetCellFromTag(Nothing, "D1_12")

                ' This block covers D1_13 to D1_24. If a cell's Tag has been removed since the
                ' last call with gubun = 0, GetCellFromTag finds nothing and the field receives
                ' Nothing, not the cell it held before.
                MMSEKCellChg.D1_13 = .GetCellFromTag(Nothing, "D1_13")
                MMSEKCellChg.D1_14 = .GetCellFromTag(Nothing, "D1_14")
                MMSEKCellChg.D1_15 = .GetCellFromTag(Nothing, "D1_15")
                MMSEKCellChg.D1_16 = .GetCellFromTag(Nothing, "D1_16")
                MMSEKCellChg.D1_17 = .GetCellFromTag(Nothing, "D1_17")
                MMSEKCellChg.D1_18 = .GetCellFromTag(Nothing, "D1_18")
                MMSEKCellChg.D1_19 = .GetCellFromTag(Nothing, "D1_19")
                MMSEKCellChg.D1_20 = .GetCellFromTag(Nothing, "D1_20")
                MMSEKCellChg.D1_21 = .GetCellFromTag(Nothing, "D1_21")
                MMSEKCellChg.D1_22 = .GetCellFromTag(Nothing, "D1_22")
                MMSEKCellChg.D1_23 = .GetCellFromTag(Nothing, "D1_23")
                MMSEKCellChg.D1_24 = .GetCellFromTag(Nothing, "D1_24")

                ' From D1_25 to D1_36 each D1_n field has a D2_n field with the same number. The
                ' two are read from different grids, but code pairing them by index stays in step
                ' up to 41.
                MMSEKCellChg.D1_25 = .GetCellFromTag(Nothing, "D1_25")
                MMSEKCellChg.D1_26 = .GetCellFromTag(Nothing, "D1_26")
                MMSEKCellChg.D1_27 = .GetCellFromTag(Nothing, "D1_27")
                MMSEKCellChg.D1_28 = .GetCellFromTag(Nothing, "D1_28")
                MMSEKCellChg.D1_29 = .GetCellFromTag(Nothing, "D1_29")
                MMSEKCellChg.D1_30 = .GetCellFromTag(Nothing, "D1_30")
                MMSEKCellChg.D1_31 = .GetCellFromTag(Nothing, "D1_31")
                MMSEKCellChg.D1_32 = .GetCellFromTag(Nothing, "D1_32")
                MMSEKCellChg.D1_33 = .GetCellFromTag(Nothing, "D1_33")
                MMSEKCellChg.D1_34 = .GetCellFromTag(Nothing, "D1_34")
                MMSEKCellChg.D1_35 = .GetCellFromTag(Nothing, "D1_35")
                MMSEKCellChg.D1_36 = .GetCellFromTag(Nothing, "D1_36")

                ' D1_37 to D1_41 still have D2 counterparts. Only the last line of this block is
                ' specific to D1.
                MMSEKCellChg.D1_37 = .GetCellFromTag(Nothing, "D1_37")
                MMSEKCellChg.D1_38 = .GetCellFromTag(Nothing, "D1_38")
                MMSEKCellChg.D1_39 = .GetCellFromTag(Nothing, "D1_39")
                MMSEKCellChg.D1_40 = .GetCellFromTag(Nothing, "D1_40")
                MMSEKCellChg.D1_41 = .GetCellFromTag(Nothing, "D1_41")
                MMSEKCellChg.D1_42 = .GetCellFromTag(Nothing, "D1_42")
            End With
        ElseIf gubun = 1 Then
            ' A call with 1 followed by a call with 2 replaces every D2_ field with blue-grid
            ' cells. Readers of MMSE2CellChg see only the grid from the most recent call.
            With sprMMSEred.Sheets(0)
                ' The red grid fills MMSE2CellChg from D2_0. Its 42 lookups sit in blocks of 13,
                ' 12, 12 and 5 (0 to 12, 13 to 24, 25 to 36 and 37 to 41).
                MMSE2CellChg.D2_0 = .GetCellFromTag(Nothing, "D2_0")
                MMSE2CellChg.D2_1 = .GetCellFromTag(Nothing, "D2_1")
                MMSE2CellChg.D2_2 = .GetCellFromTag(Nothing, "D2_2")
                MMSE2CellChg.D2_3 = .GetCellFromTag(Nothing, "D2_3")
                MMSE2CellChg.D2_4 = .GetCellFromTag(Nothing, "D2_4")
                MMSE2CellChg.D2_5 = .GetCellFromTag(Nothing, "D2_5")
                MMSE2CellChg.D2_6 = .GetCellFromTag(Nothing, "D2_6")
                MMSE2CellChg.D2_7 = .GetCellFromTag(Nothing, "D2_7")
                MMSE2CellChg.D2_8 = .GetCellFromTag(Nothing, "D2_8")
                MMSE2CellChg.D2_9 = .GetCellFromTag(Nothing, "D2_9")
                MMSE2CellChg.D2_10 = .GetCellFromTag(Nothing, "D2_10")
                MMSE2CellChg.D2_11 = .GetCellFromTag(Nothing, "D2_11")
                MMSE2CellChg.D2_12 = .GetCellFromTag(Nothing, "D2_12")

                ' A call with gubun = 1 does not touch MMSEKCellChg. D1 fields bound earlier by a
                ' call with 0 stay in place alongside the red D2 fields.
                MMSE2CellChg.D2_13 = .GetCellFromTag(Nothing, "D2_13")
                MMSE2CellChg.D2_14 = .GetCellFromTag(Nothing, "D2_14")
                MMSE2CellChg.D2_15 = .GetCellFromTag(Nothing, "D2_15")
                MMSE2CellChg.D2_16 = .GetCellFromTag(Nothing, "D2_16")
                MMSE2CellChg.D2_17 = .GetCellFromTag(Nothing, "D2_17")
                MMSE2CellChg.D2_18 = .GetCellFromTag(Nothing, "D2_18")
                MMSE2CellChg.D2_19 = .GetCellFromTag(Nothing, "D2_19")
                MMSE2CellChg.D2_20 = .GetCellFromTag(Nothing, "D2_20")
                MMSE2CellChg.D2_21 = .GetCellFromTag(Nothing, "D2_21")
                MMSE2CellChg.D2_22 = .GetCellFromTag(Nothing, "D2_22")
                MMSE2CellChg.D2_23 = .GetCellFromTag(Nothing, "D2_23")
                MMSE2CellChg.D2_24 = .GetCellFromTag(Nothing, "D2_24")

                ' These twelve lookups, D2_25 to D2_36, match the blue branch's third block tag
                ' for tag. A change to a string here needs the same change there.
                MMSE2CellChg.D2_25 = .GetCellFromTag(Nothing, "D2_25")
                MMSE2CellChg.D2_26 = .GetCellFromTag(Nothing, "D2_26")
                MMSE2CellChg.D2_27 = .GetCellFromTag(Nothing, "D2_27")
                MMSE2CellChg.D2_28 = .GetCellFromTag(Nothing, "D2_28")
                MMSE2CellChg.D2_29 = .GetCellFromTag(Nothing, "D2_29")
                MMSE2CellChg.D2_30 = .GetCellFromTag(Nothing, "D2_30")
                MMSE2CellChg.D2_31 = .GetCellFromTag(Nothing, "D2_31")
                MMSE2CellChg.D2_32 = .GetCellFromTag(Nothing, "D2_32")
                MMSE2CellChg.D2_33 = .GetCellFromTag(Nothing, "D2_33")
                MMSE2CellChg.D2_34 = .GetCellFromTag(Nothing, "D2_34")
                MMSE2CellChg.D2_35 = .GetCellFromTag(Nothing, "D2_35")
                MMSE2CellChg.D2_36 = .GetCellFromTag(Nothing, "D2_36")

                ' D2_37 to D2_41 close the red list, which ends at D2_41, one tag short of the D1
                ' list.
                MMSE2CellChg.D2_37 = .GetCellFromTag(Nothing, "D2_37")
                MMSE2CellChg.D2_38 = .GetCellFromTag(Nothing, "D2_38")
                MMSE2CellChg.D2_39 = .GetCellFromTag(Nothing, "D2_39")
                MMSE2CellChg.D2_40 = .GetCellFromTag(Nothing, "D2_40")
                MMSE2CellChg.D2_41 = .GetCellFromTag(Nothing, "D2_41")
            End With
        ElseIf gubun = 2 Then
            ' This is the same tag list as the red branch. If a tag is added to one branch and not
            ' the other, that field keeps pointing at the previous grid's cell after a switch.
            With sprMMSEblue.Sheets(0)
                ' Nothing here records which grid was bound last. Code that reads MMSE2CellChg has
                ' to learn from elsewhere whether the most recent call passed 1 or 2.
                MMSE2CellChg.D2_0 = .GetCellFromTag(Nothing, "D2_0")
                MMSE2CellChg.D2_1 = .GetCellFromTag(Nothing, "D2_1")
                MMSE2CellChg.D2_2 = .GetCellFromTag(Nothing, "D2_2")
                MMSE2CellChg.D2_3 = .GetCellFromTag(Nothing, "D2_3")
                MMSE2CellChg.D2_4 = .GetCellFromTag(Nothing, "D2_4")
                MMSE2CellChg.D2_5 = .GetCellFromTag(Nothing, "D2_5")
                MMSE2CellChg.D2_6 = .GetCellFromTag(Nothing, "D2_6")
                MMSE2CellChg.D2_7 = .GetCellFromTag(Nothing, "D2_7")
                MMSE2CellChg.D2_8 = .GetCellFromTag(Nothing, "D2_8")
                MMSE2CellChg.D2_9 = .GetCellFromTag(Nothing, "D2_9")
                MMSE2CellChg.D2_10 = .GetCellFromTag(Nothing, "D2_10")
                MMSE2CellChg.D2_11 = .GetCellFromTag(Nothing, "D2_11")
                MMSE2CellChg.D2_12 = .GetCellFromTag(Nothing, "D2_12")

                ' Calling with 2 twice in a row repeats the same scans and rebinds the same blue
                ' cells. Repeated calls give the same result as long as the blue sheet's tags have
                ' not changed in between.
                MMSE2CellChg.D2_13 = .GetCellFromTag(Nothing, "D2_13")
                MMSE2CellChg.D2_14 = .GetCellFromTag(Nothing, "D2_14")
                MMSE2CellChg.D2_15 = .GetCellFromTag(Nothing, "D2_15")
                MMSE2CellChg.D2_16 = .GetCellFromTag(Nothing, "D2_16")
                MMSE2CellChg.D2_17 = .GetCellFromTag(Nothing, "D2_17")
                MMSE2CellChg.D2_18 = .GetCellFromTag(Nothing, "D2_18")
                MMSE2CellChg.D2_19 = .GetCellFromTag(Nothing, "D2_19")
                MMSE2CellChg.D2_20 = .GetCellFromTag(Nothing, "D2_20")
                MMSE2CellChg.D2_21 = .GetCellFromTag(Nothing, "D2_21")
                MMSE2CellChg.D2_22 = .GetCellFromTag(Nothing, "D2_22")
                MMSE2CellChg.D2_23 = .GetCellFromTag(Nothing, "D2_23")
                MMSE2CellChg.D2_24 = .GetCellFromTag(Nothing, "D2_24")

                ' As in the red branch, each lookup searches only sheet 0 of sprMMSEblue. A tagged
                ' cell placed on a later sheet of that grid leaves its D2 field as Nothing.
                MMSE2CellChg.D2_25 = .GetCellFromTag(Nothing, "D2_25")
                MMSE2CellChg.D2_26 = .GetCellFromTag(Nothing, "D2_26")
                MMSE2CellChg.D2_27 = .GetCellFromTag(Nothing, "D2_27")
                MMSE2CellChg.D2_28 = .GetCellFromTag(Nothing, "D2_28")
                MMSE2CellChg.D2_29 = .GetCellFromTag(Nothing, "D2_29")
                MMSE2CellChg.D2_30 = .GetCellFromTag(Nothing, "D2_30")
                MMSE2CellChg.D2_31 = .GetCellFromTag(Nothing, "D2_31")
                MMSE2CellChg.D2_32 = .GetCellFromTag(Nothing, "D2_32")
                MMSE2CellChg.D2_33 = .GetCellFromTag(Nothing, "D2_33")
                MMSE2CellChg.D2_34 = .GetCellFromTag(Nothing, "D2_34")
                MMSE2CellChg.D2_35 = .GetCellFromTag(Nothing, "D2_35")
                MMSE2CellChg.D2_36 = .GetCellFromTag(Nothing, "D2_36")

                ' The blue list also ends at D2_41. Keeping both lists the same length is what
                ' lets either branch fully replace the other's 42 fields.
                MMSE2CellChg.D2_37 = .GetCellFromTag(Nothing, "D2_37")
                MMSE2CellChg.D2_38 = .GetCellFromTag(Nothing, "D2_38")
                MMSE2CellChg.D2_39 = .GetCellFromTag(Nothing, "D2_39")
                MMSE2CellChg.D2_40 = .GetCellFromTag(Nothing, "D2_40")
                MMSE2CellChg.D2_41 = .GetCellFromTag(Nothing, "D2_41")
            End With
        End If
    End Sub


End Class
