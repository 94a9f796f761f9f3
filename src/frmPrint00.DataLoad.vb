Imports FarPoint.Win.Spread

Imports pelnodexCalculateStructure
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon

Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    '----------------------------------------------------------
    '간호 기록지식 출력자료 불러와 입력
    '20210908 추가
    '-----------------------------------------------------------

    Private Sub DataLoad(spread As FpSpread, nSheet As Integer, cf As CommonformRecord, gubun As String, Optional gongPrint As Boolean = False)
        ' Writes one CommonformRecord into sheet nSheet of spread. The header comes first. Unless
        ' gongPrint is set, the evaluator, signatures, total and the answers of the form chosen by
        ' gubun follow. cf.field(n) is read from index 1 up, and each gubun gives every index its
        ' own meaning. A gubun not listed below gets only the header, evaluator, signatures and
        ' total. The five FLACC part scores are locals that start at 0 on every call.
        Dim faceScore, legsScore, activityScore, cryScore, consolabilityScore As Integer
        ' nSheet is an index into spread.Sheets. Every cell below is written by name on this one
        ' sheet.
        Dim sheet As SheetView = spread.Sheets.Item(nSheet)

        ' Every text cell in this method is written through INFOSET, which takes the sheet and a
        ' cell name and is assigned to like a property. Chart and SuName are copied exactly as
        ' stored, with no trimming or padding, so what the record holds is what prints.
        INFOSET(sheet, "등록번호") = cf.Chart
        ' Sex and Age are joined with a slash into one cell.
        INFOSET(sheet, "성별나이") = cf.Sex + "/" + cf.Age
        ' The name cell is the last plain copy in the header. The room, date and time cells after
        ' it reshape their source text before writing it.
        INFOSET(sheet, "이름") = cf.SuName

        ' An empty bsCode leaves the room cell unwritten.
        If cf.bsCode <> "" Then

            ' Codes of up to four characters are printed whole. For example, "305" gives "305호".
            If Len(cf.bsCode) <= 4 Then

                ' Len counts characters, so a four-character code such as "1205" prints "1205호"
                ' with nothing cut. A one-character code such as "7" prints "7호".
                INFOSET(sheet, "병실") = cf.bsCode + "호"

            Else

                ' Longer codes always drop their first three characters. A "0" in the fourth place
                ' is dropped too and three characters are kept; otherwise four are kept. For
                ' example, "1010305" prints "305호" and "1011205" prints "1205호". Characters past
                ' the seventh are never printed.
                If Mid(cf.bsCode, 4, 1) = 0 Then

                    ' The fourth character is compared with the number 0, not the text "0". A
                    ' five-character code keeps little here: "10105" has "0" in the fourth place,
                    ' so Mid from position 5 for three characters returns only "5", and the cell
                    ' shows "5호".
                    INFOSET(sheet, "병실") = Mid(cf.bsCode, 5, 3) + "호"

                Else

                    ' Mid returns whatever is left when fewer than four characters follow position
                    ' 4. For example, "10112" gives "12호", and a six-character "101123" gives
                    ' "123호".
                    INFOSET(sheet, "병실") = Mid(cf.bsCode, 4, 4) + "호"

                End If

            End If

        End If

        ' The department cell comes from a lookup on cf.Jinchal together with cf.WriteYmd.
        INFOSET(sheet, "진료과") = modCommonForm.doctorNameSeekByYmd(cf.Jinchal, cf.WriteYmd)
        ' WriteYmd is read as eight characters: four for the year, two for the month, two for the
        ' day. Left and Mid do not fail on short text, so an empty value prints "--".
        INFOSET(sheet, "작성일자") = Strings.Left(cf.WriteYmd, 4) + "-" + Mid(cf.WriteYmd, 5, 2) + "-" + Mid(cf.WriteYmd, 7, 2)
        ' WriteTime is read as two hour digits then two minute digits. For example, "0930" prints
        ' "09시 30분 " with a trailing space, unlike the admission time.
        INFOSET(sheet, "작성시간") = Strings.Left(cf.WriteTime, 2) + "시 " + Mid(cf.WriteTime, 3, 2) + "분 "
        ' Admission date and time use the same layouts as the write date and time. Ibtime gets no
        ' trailing space after 분.
        INFOSET(sheet, "입원일자") = Strings.Left(cf.Ibymd, 4) + "-" + Mid(cf.Ibymd, 5, 2) + "-" + Mid(cf.Ibymd, 7, 2)
        ' The split is fixed at two characters, so the layout expects zero-padded hours. A
        ' three-character Ibtime such as "930" gives Left "93" and Mid "0", and prints "93시 0분".
        INFOSET(sheet, "입원시간") = Strings.Left(cf.Ibtime, 2) + "시 " + Mid(cf.Ibtime, 3, 2) + "분"

        ' gongPrint prints an unanswered form for the patient. The header stays, the write date
        ' and time are cleared, and the Exit skips the evaluator, signatures, total and every
        ' answer. This check must stay after the header and before anything form-specific.
        If gongPrint Then
            ' Only the two write cells are blanked. The registration number, name, room,
            ' department and admission date and time written above stay on the printed form.
            INFOSET(sheet, "작성일자") = ""
            INFOSET(sheet, "작성시간") = ""
            ' This Exit comes before any read of InUser, Score, fftext1, fftext5, Sebugubun or
            ' field(), and before gubun is used. A gongPrint call therefore prints the same
            ' header-only form whatever answers the record holds or whichever form code is passed.
            Exit Sub
        End If

        ' This is written before the gubun switch. A2, B1, B2, C1 and F1 write the same value
        ' again, and every other form relies on this write alone.
        INFOSET(sheet, "평가자") = cf.InUser

        ' The signature cell is set only when EMRSignImage is not Nothing; otherwise it is left
        ' alone. The doctor signature below follows the same rule with EMRDoctorSignImage.
        If EMRSignImage IsNot Nothing Then
            ' EMRSignImage and EMRDoctorSignImage are not parameters, so cf does not decide
            ' whether a signature prints. The form's state at call time decides it. Two records
            ' printed one after another get the same signature outcome unless that state changes
            ' between the calls.
            infosetSign(sheet, "서명") = True
        End If

        If EMRDoctorSignImage IsNot Nothing Then
            ' The two signature checks do not depend on each other. A sheet can carry the nurse
            ' signature in 서명, the doctor signature in 의사서명, both or neither, and each is drawn by
            ' its own setter.
            infosetSign2(sheet, "의사서명") = True
        End If

        ' A2 and C1 get no 총점 here; C1 prints VASscore, FPSscore and FLACCscore instead. An empty
        ' Score leaves 총점 unwritten here, but B1 and B2 write Score again without this check.
        If gubun <> "A2" And gubun <> "C1" Then
            ' For every form except A2, B1, B2 and C1, this single-line If is the only place that
            ' can write 총점. A1, A1_2, D1, D2, E1, F1, G1C and G1A all print their total from Score
            ' here or not at all.
            If cf.Score <> "" Then INFOSET(sheet, "총점") = cf.Score
        End If
        '평가
        Select Case gubun

            ' A1's fourteen boxes are independent, not a one-of group. Any number of the fields
            ' may hold "1", and each one marks only its own box with the chk image.
            Case "A1" '팔목보호대적용동의서
                ' Every box first gets the chk0 image, and the chosen ones get chk1 afterwards.
                ' This order must be kept: the later image set on a cell is the one meant to show.
                ' The same order runs through every form below.
                infosetimg(sheet, "1A", "chk0") = True
                infosetimg(sheet, "1B", "chk0") = True
                infosetimg(sheet, "2A", "chk0") = True
                infosetimg(sheet, "2B", "chk0") = True
                infosetimg(sheet, "3A", "chk0") = True
                infosetimg(sheet, "3B", "chk0") = True
                infosetimg(sheet, "3C", "chk0") = True
                infosetimg(sheet, "4A", "chk0") = True
                infosetimg(sheet, "4B", "chk0") = True
                infosetimg(sheet, "5A", "chk0") = True
                infosetimg(sheet, "5B", "chk0") = True
                infosetimg(sheet, "5C", "chk0") = True
                infosetimg(sheet, "6A", "chk0") = True
                ' 6B is the fourteenth box. The loop below runs to 14 so that it covers exactly
                ' the boxes reset in this list.
                infosetimg(sheet, "6B", "chk0") = True

                ' Fields 1 to 14 map in order to 1A, 1B, 2A, 2B, 3A, 3B, 3C, 4A, 4B, 5A, 5B, 5C,
                ' 6A and 6B. Only "1" marks a box. "0", an empty value or any other text leaves
                ' the chk0 image.
                For k As Integer = 1 To 14
                    ' field(k) is compared as text, so "01" or "1 " does not count as a mark. The
                    ' loop still reads all fourteen fields even when none of them holds "1".
                    If cf.field(k) = "1" Then
                        ' The loop index chooses a fixed cell name. Adding a box takes three
                        ' matching changes: a new chk0 line above, a new Case here and a higher
                        ' upper bound on the loop.
                        Select Case k
                            Case 1
                                infosetimg(sheet, "1A", "chk1") = True
                            Case 2
                                infosetimg(sheet, "1B", "chk1") = True
                            Case 3
                                infosetimg(sheet, "2A", "chk1") = True
                            Case 4
                                infosetimg(sheet, "2B", "chk1") = True
                            Case 5
                                infosetimg(sheet, "3A", "chk1") = True
                            Case 6
                                infosetimg(sheet, "3B", "chk1") = True
                            Case 7
                                infosetimg(sheet, "3C", "chk1") = True
                            Case 8
                                infosetimg(sheet, "4A", "chk1") = True
                            Case 9
                                infosetimg(sheet, "4B", "chk1") = True
                            Case 10
                                infosetimg(sheet, "5A", "chk1") = True
                            Case 11
                                infosetimg(sheet, "5B", "chk1") = True
                            Case 12
                                infosetimg(sheet, "5C", "chk1") = True
                            Case 13
                                infosetimg(sheet, "6A", "chk1") = True
                            Case 14
                                infosetimg(sheet, "6B", "chk1") = True
                        End Select
                    End If
                Next k

            ' A1_2 draws the chkmini image pair where A1 draws chk. Its boxes are independent too,
            ' so several boxes in one lettered group may be marked at once.
            Case "A1_2" '간호수행프로토콜 출력
                ' All 33 boxes get chkmini0 before any box is marked.
                infosetimg(sheet, "A1", "chkmini0") = True
                infosetimg(sheet, "A2", "chkmini0") = True
                infosetimg(sheet, "A3", "chkmini0") = True
                infosetimg(sheet, "A4", "chkmini0") = True

                infosetimg(sheet, "B1", "chkmini0") = True
                infosetimg(sheet, "B2", "chkmini0") = True
                infosetimg(sheet, "B3", "chkmini0") = True
                infosetimg(sheet, "B4", "chkmini0") = True

                infosetimg(sheet, "C1", "chkmini0") = True
                infosetimg(sheet, "C2", "chkmini0") = True
                infosetimg(sheet, "C3", "chkmini0") = True
                infosetimg(sheet, "C4", "chkmini0") = True

                infosetimg(sheet, "D1", "chkmini0") = True
                infosetimg(sheet, "D2", "chkmini0") = True
                infosetimg(sheet, "D3", "chkmini0") = True
                infosetimg(sheet, "D4", "chkmini0") = True
                infosetimg(sheet, "D5", "chkmini0") = True

                infosetimg(sheet, "E1", "chkmini0") = True
                infosetimg(sheet, "E2", "chkmini0") = True
                infosetimg(sheet, "E3", "chkmini0") = True
                infosetimg(sheet, "E4", "chkmini0") = True

                infosetimg(sheet, "F1", "chkmini0") = True
                infosetimg(sheet, "F2", "chkmini0") = True
                infosetimg(sheet, "F3", "chkmini0") = True
                infosetimg(sheet, "F4", "chkmini0") = True

                infosetimg(sheet, "G1", "chkmini0") = True
                infosetimg(sheet, "G2", "chkmini0") = True
                infosetimg(sheet, "G3", "chkmini0") = True
                infosetimg(sheet, "G4", "chkmini0") = True

                infosetimg(sheet, "H1", "chkmini0") = True
                infosetimg(sheet, "H2", "chkmini0") = True
                infosetimg(sheet, "H3", "chkmini0") = True
                infosetimg(sheet, "H4", "chkmini0") = True


                ' Fields 1 to 33 map in order to A1–A4, B1–B4, C1–C4, D1–D5, E1–E4, F1–F4, G1–G4
                ' and H1–H4. D is the only group of five, so field 17 is D5 and field 18 is E1.
                ' Only "1" marks a box.
                For k As Integer = 1 To 33
                    ' As in A1, only the exact text "1" marks a box, and all 33 fields are read in
                    ' turn whether or not any of them match.
                    If cf.field(k) = "1" Then
                        Select Case k
                            Case 1
                                infosetimg(sheet, "A1", "chkmini1") = True
                            Case 2
                                infosetimg(sheet, "A2", "chkmini1") = True
                            Case 3
                                infosetimg(sheet, "A3", "chkmini1") = True
                            Case 4
                                infosetimg(sheet, "A4", "chkmini1") = True
                            Case 5
                                infosetimg(sheet, "B1", "chkmini1") = True
                            Case 6
                                infosetimg(sheet, "B2", "chkmini1") = True
                            Case 7
                                infosetimg(sheet, "B3", "chkmini1") = True
                            Case 8
                                infosetimg(sheet, "B4", "chkmini1") = True
                            Case 9
                                infosetimg(sheet, "C1", "chkmini1") = True
                            Case 10
                                infosetimg(sheet, "C2", "chkmini1") = True
                            Case 11
                                infosetimg(sheet, "C3", "chkmini1") = True
                            Case 12
                                infosetimg(sheet, "C4", "chkmini1") = True
                            Case 13
                                infosetimg(sheet, "D1", "chkmini1") = True
                            Case 14
                                infosetimg(sheet, "D2", "chkmini1") = True
                            Case 15
                                infosetimg(sheet, "D3", "chkmini1") = True
                            Case 16
                                infosetimg(sheet, "D4", "chkmini1") = True
                            Case 17
                                infosetimg(sheet, "D5", "chkmini1") = True
                            Case 18
                                infosetimg(sheet, "E1", "chkmini1") = True
                            Case 19
                                infosetimg(sheet, "E2", "chkmini1") = True
                            Case 20
                                infosetimg(sheet, "E3", "chkmini1") = True
                            Case 21
                                infosetimg(sheet, "E4", "chkmini1") = True
                            Case 22
                                infosetimg(sheet, "F1", "chkmini1") = True
                            Case 23
                                infosetimg(sheet, "F2", "chkmini1") = True
                            Case 24
                                infosetimg(sheet, "F3", "chkmini1") = True
                            Case 25
                                infosetimg(sheet, "F4", "chkmini1") = True
                            Case 26
                                infosetimg(sheet, "G1", "chkmini1") = True
                            Case 27
                                infosetimg(sheet, "G2", "chkmini1") = True
                            Case 28
                                infosetimg(sheet, "G3", "chkmini1") = True
                            Case 29
                                infosetimg(sheet, "G4", "chkmini1") = True
                            Case 30
                                infosetimg(sheet, "H1", "chkmini1") = True
                            Case 31
                                infosetimg(sheet, "H2", "chkmini1") = True
                            Case 32
                                infosetimg(sheet, "H3", "chkmini1") = True
                            Case 33
                                infosetimg(sheet, "H4", "chkmini1") = True
                        End Select
                    End If
                Next k
            ' A2 mixes four kinds of answer: text copied into cells, numbered one-of choices,
            ' yes/no pairs and independent boxes. The one-of groups and the yes/no pairs use the
            ' chkradio images, and the independent boxes use chkborder.
            Case "A2" 'ABC

                ' A2 fields: 1 and 2 are text, 3 and 4 five-way choices, 5–6 a yes/no with its
                ' text, 7–23 item marks, 24–28 drug marks with 29 as text, 30–31 yes/no with text,
                ' 32–33 place with text, 34 type, 35–44 bed and standing marks with 45 as text,
                ' 46–48 intervention marks, 49–50 a choice with text, 51 result, 52–60 injury
                ' marks with text, 61–67 treatment marks with text.
                INFOSET(sheet, "1체중") = cf.field(1)
                ' Both measurements are copied as text, with no unit added and no range check. An
                ' empty field prints an empty cell.
                INFOSET(sheet, "1신장") = cf.field(2)

                ' The five cells are reset to chkradio0 first. A field(3) value that matches none
                ' of the cases below then prints the group with no choice marked.
                infosetimg(sheet, "2명료", "chkradio0") = True
                infosetimg(sheet, "2졸음", "chkradio0") = True
                infosetimg(sheet, "2혼돈", "chkradio0") = True
                infosetimg(sheet, "2반혼수", "chkradio0") = True
                infosetimg(sheet, "2혼수", "chkradio0") = True

                ' Values 1 to 5 mark 2명료, 2졸음, 2혼돈, 2반혼수 and 2혼수 in that order; the five boxes get
                ' chkradio0 first.
                Select Case cf.field(3)
                    ' These cases are numbers, not text, so field(3) is compared as a number: "1"
                    ' and "01" both match Case 1. B1, C1 and the later forms use text cases, which
                    ' need an exact match.
                    Case 1
                        infosetimg(sheet, "2명료", "chkradio1") = True
                    Case 2
                        infosetimg(sheet, "2졸음", "chkradio1") = True
                    Case 3
                        infosetimg(sheet, "2혼돈", "chkradio1") = True
                    Case 4
                        infosetimg(sheet, "2반혼수", "chkradio1") = True
                    Case 5
                        infosetimg(sheet, "2혼수", "chkradio1") = True
                End Select

                ' The 3… group repeats the 2… pattern: five cells reset to chkradio0, then one
                ' chkradio1 picked by field(4), which is also compared as a number.
                infosetimg(sheet, "3독립적", "chkradio0") = True
                infosetimg(sheet, "3부분도움", "chkradio0") = True
                infosetimg(sheet, "3항상도움", "chkradio0") = True
                infosetimg(sheet, "3의존적", "chkradio0") = True
                infosetimg(sheet, "3Bedbound", "chkradio0") = True

                ' Values 1 to 5 mark 3독립적, 3부분도움, 3항상도움, 3의존적 and 3Bedbound in that order.
                Select Case cf.field(4)
                    Case 1
                        infosetimg(sheet, "3독립적", "chkradio1") = True
                    Case 2
                        infosetimg(sheet, "3부분도움", "chkradio1") = True
                    Case 3
                        infosetimg(sheet, "3항상도움", "chkradio1") = True
                    Case 4
                        infosetimg(sheet, "3의존적", "chkradio1") = True
                    Case 5
                        infosetimg(sheet, "3Bedbound", "chkradio1") = True
                End Select

                ' Anything but "0", empty included, marks 4유. The 4무/4유 pair always ends with
                ' exactly one box marked.
                If cf.field(5) = "0" Then
                    ' field(5) is compared as text here, unlike field(3) and field(4). Only the
                    ' exact string "0" selects 4무.
                    infosetimg(sheet, "4무", "chkradio1") = True
                    infosetimg(sheet, "4유", "chkradio0") = True
                Else
                    infosetimg(sheet, "4무", "chkradio0") = True
                    infosetimg(sheet, "4유", "chkradio1") = True
                End If

                ' The 4유 text is written whatever field(5) holds, so text stored there can print
                ' beside a marked 4무.
                INFOSET(sheet, "4유텍스트") = cf.field(6)

                ' For single-cell items from here on, "0" draws chkborder0. Any other value, empty
                ' included, draws chkborder1, so a missing answer prints as marked. Fields 7 to 23
                ' are the 5… items in the order written.
                If cf.field(7) = "0" Then
                    ' Each of these boxes gets exactly one image write, chkborder0 or chkborder1.
                    ' That is why this part needs no reset pass and has no order of writes to
                    ' keep, unlike the chkradio groups.
                    infosetimg(sheet, "5정서장애", "chkborder0") = True
                Else
                    infosetimg(sheet, "5정서장애", "chkborder1") = True
                End If

                If cf.field(8) = "0" Then
                    infosetimg(sheet, "5정서흥분", "chkborder0") = True
                Else
                    infosetimg(sheet, "5정서흥분", "chkborder1") = True
                End If

                If cf.field(9) = "0" Then
                    infosetimg(sheet, "5정서불안", "chkborder0") = True
                Else
                    infosetimg(sheet, "5정서불안", "chkborder1") = True
                End If

                If cf.field(10) = "0" Then
                    infosetimg(sheet, "5정서우울", "chkborder0") = True
                Else
                    infosetimg(sheet, "5정서우울", "chkborder1") = True
                End If

                ' The 5… items run from 5정서장애 at field 7 to 5기타 at field 23. 5어지러움 is the fifth
                ' item, at field 11.
                If cf.field(11) = "0" Then
                    infosetimg(sheet, "5어지러움", "chkborder0") = True
                Else
                    infosetimg(sheet, "5어지러움", "chkborder1") = True
                End If

                If cf.field(12) = "0" Then
                    infosetimg(sheet, "5전신쇠약", "chkborder0") = True
                Else
                    infosetimg(sheet, "5전신쇠약", "chkborder1") = True
                End If

                If cf.field(13) = "0" Then
                    infosetimg(sheet, "5마비", "chkborder0") = True
                Else
                    infosetimg(sheet, "5마비", "chkborder1") = True
                End If

                If cf.field(14) = "0" Then
                    infosetimg(sheet, "5평형장애", "chkborder0") = True
                Else
                    infosetimg(sheet, "5평형장애", "chkborder1") = True
                End If

                If cf.field(15) = "0" Then
                    infosetimg(sheet, "5체위성저혈압", "chkborder0") = True
                Else
                    infosetimg(sheet, "5체위성저혈압", "chkborder1") = True
                End If

                If cf.field(16) = "0" Then
                    infosetimg(sheet, "5보행장애", "chkborder0") = True
                Else
                    infosetimg(sheet, "5보행장애", "chkborder1") = True
                End If

                If cf.field(17) = "0" Then
                    infosetimg(sheet, "5낙상과거력", "chkborder0") = True
                Else
                    infosetimg(sheet, "5낙상과거력", "chkborder1") = True
                End If

                If cf.field(18) = "0" Then
                    infosetimg(sheet, "5수면장애", "chkborder0") = True
                Else
                    infosetimg(sheet, "5수면장애", "chkborder1") = True
                End If

                If cf.field(19) = "0" Then
                    infosetimg(sheet, "5배변장애", "chkborder0") = True
                Else
                    infosetimg(sheet, "5배변장애", "chkborder1") = True
                End If

                If cf.field(20) = "0" Then
                    infosetimg(sheet, "5배뇨장애", "chkborder0") = True
                Else
                    infosetimg(sheet, "5배뇨장애", "chkborder1") = True
                End If

                If cf.field(21) = "0" Then
                    infosetimg(sheet, "5시력장애", "chkborder0") = True
                Else
                    infosetimg(sheet, "5시력장애", "chkborder1") = True
                End If

                ' Neither 5환경 nor 5기타 has a text cell written here. The next text this case writes
                ' is 6약물, from field 29.
                If cf.field(22) = "0" Then
                    infosetimg(sheet, "5환경", "chkborder0") = True
                Else
                    infosetimg(sheet, "5환경", "chkborder1") = True
                End If

                ' 5기타 at field 23 is the last 5… item. The drug boxes that follow start at field
                ' 24 with no gap.
                If cf.field(23) = "0" Then
                    infosetimg(sheet, "5기타", "chkborder0") = True
                Else
                    infosetimg(sheet, "5기타", "chkborder1") = True
                End If


                ' Fields 24 to 28 are the 6… drug marks and follow the same rule: only "0" leaves
                ' a box unmarked.
                If cf.field(24) = "0" Then
                    ' The five drug boxes are independent. Several can be marked for one record,
                    ' each drawn once with chkborder0 or chkborder1.
                    infosetimg(sheet, "6항우울제", "chkborder0") = True
                Else
                    infosetimg(sheet, "6항우울제", "chkborder1") = True
                End If

                If cf.field(25) = "0" Then
                    infosetimg(sheet, "6항정신치료제", "chkborder0") = True
                Else
                    infosetimg(sheet, "6항정신치료제", "chkborder1") = True
                End If

                If cf.field(26) = "0" Then
                    infosetimg(sheet, "6최면진정제", "chkborder0") = True
                Else
                    infosetimg(sheet, "6최면진정제", "chkborder1") = True
                End If

                If cf.field(27) = "0" Then
                    infosetimg(sheet, "6항고혈압제", "chkborder0") = True
                Else
                    infosetimg(sheet, "6항고혈압제", "chkborder1") = True
                End If

                If cf.field(28) = "0" Then
                    infosetimg(sheet, "6이뇨제", "chkborder0") = True
                Else
                    infosetimg(sheet, "6이뇨제", "chkborder1") = True
                End If

                ' 6약물 is copied whether or not any drug box is marked, so the text can print with
                ' every drug box empty.
                INFOSET(sheet, "6약물") = cf.field(29)

                ' This follows the field(5) rule: only "0" marks 7낙상평가1, and everything else marks
                ' 7낙상평가2.
                If cf.field(30) = "0" Then
                    '무
                    infosetimg(sheet, "7낙상평가1", "chkradio1") = True
                    infosetimg(sheet, "7낙상평가2", "chkradio0") = True
                Else
                    '유
                    infosetimg(sheet, "7낙상평가1", "chkradio0") = True
                    infosetimg(sheet, "7낙상평가2", "chkradio1") = True
                End If

                ' The 7낙상평가 text is written whatever field(30) holds, just as 4유텍스트 ignores
                ' field(5).
                INFOSET(sheet, "7낙상평가텍스트") = cf.field(31)

                ' All eight place boxes get chkradio0 first. field(32) 1 to 8 then marks one of
                ' them; any other value leaves all eight unmarked.
                For k As Integer = 1 To 8
                    ' The loop builds the names 낙상장소1 to 낙상장소8 by appending k. The Case list below
                    ' must use the same numbering, or a chosen place would mark a cell the loop
                    ' never reset.
                    infosetimg(sheet, "낙상장소" & k, "chkradio0") = True
                Next k

                ' field(32) is compared as a number, as in the 2… and 3… groups, so "03" also
                ' matches Case 3.
                Select Case cf.field(32)
                    Case 1
                        infosetimg(sheet, "낙상장소1", "chkradio1") = True
                    Case 2
                        infosetimg(sheet, "낙상장소2", "chkradio1") = True
                    Case 3
                        infosetimg(sheet, "낙상장소3", "chkradio1") = True
                    Case 4
                        infosetimg(sheet, "낙상장소4", "chkradio1") = True
                    Case 5
                        infosetimg(sheet, "낙상장소5", "chkradio1") = True
                    Case 6
                        infosetimg(sheet, "낙상장소6", "chkradio1") = True
                    Case 7
                        infosetimg(sheet, "낙상장소7", "chkradio1") = True
                    Case 8
                        infosetimg(sheet, "낙상장소8", "chkradio1") = True
                End Select

                ' The place text prints whether or not a place box is marked, for example beside
                ' 낙상장소8 or with no box marked at all.
                INFOSET(sheet, "낙상장소텍스트") = cf.field(33)

                ' field(34) 1 to 5 marks one type box; any other value marks none.
                For k As Integer = 1 To 5
                    ' 낙상유형1 to 낙상유형5 use the same build-and-reset loop. field(34) below is
                    ' compared as a number.
                    infosetimg(sheet, "낙상유형" & k, "chkradio0") = True
                Next k

                Select Case cf.field(34)
                    Case 1
                        infosetimg(sheet, "낙상유형1", "chkradio1") = True
                    Case 2
                        infosetimg(sheet, "낙상유형2", "chkradio1") = True
                    Case 3
                        infosetimg(sheet, "낙상유형3", "chkradio1") = True
                    Case 4
                        infosetimg(sheet, "낙상유형4", "chkradio1") = True
                    Case 5
                        infosetimg(sheet, "낙상유형5", "chkradio1") = True
                End Select

                ' Fields 35 to 39 are 침대1 to 침대5 and fields 40 to 44 are 기립1 to 기립5, each using
                ' the "0" rule. Field 45 is their text.
                If cf.field(35) = "0" Then
                    ' The text for the 침대 and 기립 boxes, field 45, goes into the cell named
                    ' 낙상유형텍스트. There is no 침대 or 기립 text cell.
                    infosetimg(sheet, "침대1", "chkborder0") = True
                Else
                    infosetimg(sheet, "침대1", "chkborder1") = True
                End If

                If cf.field(36) = "0" Then
                    infosetimg(sheet, "침대2", "chkborder0") = True
                Else
                    infosetimg(sheet, "침대2", "chkborder1") = True
                End If

                If cf.field(37) = "0" Then
                    infosetimg(sheet, "침대3", "chkborder0") = True
                Else
                    infosetimg(sheet, "침대3", "chkborder1") = True
                End If

                If cf.field(38) = "0" Then
                    infosetimg(sheet, "침대4", "chkborder0") = True
                Else
                    infosetimg(sheet, "침대4", "chkborder1") = True
                End If

                If cf.field(39) = "0" Then
                    infosetimg(sheet, "침대5", "chkborder0") = True
                Else
                    infosetimg(sheet, "침대5", "chkborder1") = True
                End If

                ' 기립1 at field 40 follows 침대5 at field 39 with no gap. A 기립 box number is the
                ' field number minus 39.
                If cf.field(40) = "0" Then
                    infosetimg(sheet, "기립1", "chkborder0") = True
                Else
                    infosetimg(sheet, "기립1", "chkborder1") = True
                End If

                If cf.field(41) = "0" Then
                    infosetimg(sheet, "기립2", "chkborder0") = True
                Else
                    infosetimg(sheet, "기립2", "chkborder1") = True
                End If

                If cf.field(42) = "0" Then
                    infosetimg(sheet, "기립3", "chkborder0") = True
                Else
                    infosetimg(sheet, "기립3", "chkborder1") = True
                End If

                If cf.field(43) = "0" Then
                    infosetimg(sheet, "기립4", "chkborder0") = True
                Else
                    infosetimg(sheet, "기립4", "chkborder1") = True
                End If

                If cf.field(44) = "0" Then
                    infosetimg(sheet, "기립5", "chkborder0") = True
                Else
                    infosetimg(sheet, "기립5", "chkborder1") = True
                End If

                ' 낙상유형텍스트 is written after all ten 침대 and 기립 boxes are drawn, whatever those boxes
                ' show.
                INFOSET(sheet, "낙상유형텍스트") = cf.field(45)

                ' Fields 46 to 48 are 간호중재1 to 간호중재3.
                If cf.field(46) = "0" Then
                    ' The three 간호중재 boxes have no text cell. The next text, 낙상중재텍스트, belongs to
                    ' the four-box group after them.
                    infosetimg(sheet, "간호중재1", "chkborder0") = True
                Else
                    infosetimg(sheet, "간호중재1", "chkborder1") = True
                End If

                If cf.field(47) = "0" Then
                    infosetimg(sheet, "간호중재2", "chkborder0") = True
                Else
                    infosetimg(sheet, "간호중재2", "chkborder1") = True
                End If

                If cf.field(48) = "0" Then
                    infosetimg(sheet, "간호중재3", "chkborder0") = True
                Else
                    infosetimg(sheet, "간호중재3", "chkborder1") = True
                End If

                ' One loop draws both four-box groups. field(49) marks 낙상중재 and field(51) marks
                ' 낙상결과, with field(50) as text between them.
                For k As Integer = 1 To 4
                    ' Both four-box groups are reset in the same pass, before field(49) or
                    ' field(51) is read, so neither group can keep a stray mark from the other.
                    infosetimg(sheet, "낙상중재" & k, "chkradio0") = True
                    infosetimg(sheet, "낙상결과" & k, "chkradio0") = True
                Next k

                ' field(49) is compared as a number, like the other numbered A2 choices. A value
                ' of 5 or more marks none of the four boxes.
                Select Case cf.field(49)
                    Case 1
                        infosetimg(sheet, "낙상중재1", "chkradio1") = True
                    Case 2
                        infosetimg(sheet, "낙상중재2", "chkradio1") = True
                    Case 3
                        infosetimg(sheet, "낙상중재3", "chkradio1") = True
                    Case 4
                        infosetimg(sheet, "낙상중재4", "chkradio1") = True
                End Select

                ' The 낙상중재 text is written whatever field(49) holds.
                INFOSET(sheet, "낙상중재텍스트") = cf.field(50)

                ' field(51) chooses 낙상결과 the same way, as a number from 1 to 4. Anything else
                ' leaves all four boxes at chkradio0.
                Select Case cf.field(51)
                    Case 1
                        infosetimg(sheet, "낙상결과1", "chkradio1") = True
                    Case 2
                        infosetimg(sheet, "낙상결과2", "chkradio1") = True
                    Case 3
                        infosetimg(sheet, "낙상결과3", "chkradio1") = True
                    Case 4
                        infosetimg(sheet, "낙상결과4", "chkradio1") = True
                End Select

                ' Fields 52 to 59 are 손상1 to 손상8, with field 60 as their text. Fields 61 to 66 are
                ' 치료1 to 치료6, with field 67 as their text.
                If cf.field(52) = "0" Then
                    ' The 손상 box number is the field number minus 51. For example, field(55) draws
                    ' 손상4.
                    infosetimg(sheet, "손상1", "chkborder0") = True
                Else
                    infosetimg(sheet, "손상1", "chkborder1") = True
                End If

                If cf.field(53) = "0" Then
                    infosetimg(sheet, "손상2", "chkborder0") = True
                Else
                    infosetimg(sheet, "손상2", "chkborder1") = True
                End If

                If cf.field(54) = "0" Then
                    infosetimg(sheet, "손상3", "chkborder0") = True
                Else
                    infosetimg(sheet, "손상3", "chkborder1") = True
                End If

                If cf.field(55) = "0" Then
                    infosetimg(sheet, "손상4", "chkborder0") = True
                Else
                    infosetimg(sheet, "손상4", "chkborder1") = True
                End If

                If cf.field(56) = "0" Then
                    infosetimg(sheet, "손상5", "chkborder0") = True
                Else
                    infosetimg(sheet, "손상5", "chkborder1") = True
                End If

                If cf.field(57) = "0" Then
                    infosetimg(sheet, "손상6", "chkborder0") = True
                Else
                    infosetimg(sheet, "손상6", "chkborder1") = True
                End If

                If cf.field(58) = "0" Then
                    infosetimg(sheet, "손상7", "chkborder0") = True
                Else
                    infosetimg(sheet, "손상7", "chkborder1") = True
                End If

                If cf.field(59) = "0" Then
                    infosetimg(sheet, "손상8", "chkborder0") = True
                Else
                    infosetimg(sheet, "손상8", "chkborder1") = True
                End If

                ' 손상텍스트 prints even when every 손상 box is drawn with chkborder0.
                INFOSET(sheet, "손상텍스트") = cf.field(60)

                ' The 치료 box number is the field number minus 60. For example, field(63) draws
                ' 치료3, and field(66) draws 치료6, the last one.
                If cf.field(61) = "0" Then
                    infosetimg(sheet, "치료1", "chkborder0") = True
                Else
                    infosetimg(sheet, "치료1", "chkborder1") = True
                End If

                If cf.field(62) = "0" Then
                    infosetimg(sheet, "치료2", "chkborder0") = True
                Else
                    infosetimg(sheet, "치료2", "chkborder1") = True
                End If

                If cf.field(63) = "0" Then
                    infosetimg(sheet, "치료3", "chkborder0") = True
                Else
                    infosetimg(sheet, "치료3", "chkborder1") = True
                End If

                If cf.field(64) = "0" Then
                    infosetimg(sheet, "치료4", "chkborder0") = True
                Else
                    infosetimg(sheet, "치료4", "chkborder1") = True
                End If

                If cf.field(65) = "0" Then
                    infosetimg(sheet, "치료5", "chkborder0") = True
                Else
                    infosetimg(sheet, "치료5", "chkborder1") = True
                End If

                If cf.field(66) = "0" Then
                    infosetimg(sheet, "치료6", "chkborder0") = True
                Else
                    infosetimg(sheet, "치료6", "chkborder1") = True
                End If

                ' 치료텍스트 is the last field() value A2 reads. Everything after it comes from other
                ' members of cf.
                INFOSET(sheet, "치료텍스트") = cf.field(67)

                ' This text comes from fftext1, not from field().
                INFOSET(sheet, "조치사항") = cf.fftext1


                ' This writes the same value as the write before the switch.
                INFOSET(sheet, "평가자") = cf.InUser

            ' B1 uses the chk image pair and text cases, so "1" matches but "01" does not. Each
            ' row is a one-of group, and at most one box per row ends with chk1.
            Case "B1" 'Braden
                ' B1 rows take their fields in this order: 1 기동력, 2 영양, 3 마찰, 4 감각, 5 습기, 6 활동. 마찰
                ' has three levels and the others have four.
                For k As Integer = 1 To 4
                    ' One loop resets the five four-level rows together. 마찰 is not in it because
                    ' it has no fourth box.
                    infosetimg(sheet, "기동력" & k, "chk0") = True
                    infosetimg(sheet, "영양" & k, "chk0") = True
                    infosetimg(sheet, "감각" & k, "chk0") = True
                    infosetimg(sheet, "습기" & k, "chk0") = True
                    infosetimg(sheet, "활동" & k, "chk0") = True
                Next k

                ' 마찰 gets its own loop from 1 to 3. Running it to 4 would name a 마찰4 cell that the
                ' matching below never uses.
                For k As Integer = 1 To 3
                    infosetimg(sheet, "마찰" & k, "chk0") = True
                Next k

                ' Only "1" to "4" mark a box ("1" to "3" for 마찰). Any other value, empty included,
                ' leaves every box of that row with the 0 image.
                Select Case cf.field(1)
                    Case "1"
                        infosetimg(sheet, "기동력1", "chk1") = True
                    Case "2"
                        infosetimg(sheet, "기동력2", "chk1") = True
                    Case "3"
                        infosetimg(sheet, "기동력3", "chk1") = True
                    Case "4"
                        infosetimg(sheet, "기동력4", "chk1") = True
                End Select

                ' 영양 reads field(2) with the same four text cases. A value of "5" or more, or any
                ' non-matching text, leaves the whole row at chk0.
                Select Case cf.field(2)
                    Case "1"
                        infosetimg(sheet, "영양1", "chk1") = True
                    Case "2"
                        infosetimg(sheet, "영양2", "chk1") = True
                    Case "3"
                        infosetimg(sheet, "영양3", "chk1") = True
                    Case "4"
                        infosetimg(sheet, "영양4", "chk1") = True
                End Select

                ' 마찰 has no "4" case, so a stored "4" leaves all three of its boxes at chk0.
                Select Case cf.field(3)
                    Case "1"
                        infosetimg(sheet, "마찰1", "chk1") = True
                    Case "2"
                        infosetimg(sheet, "마찰2", "chk1") = True
                    Case "3"
                        infosetimg(sheet, "마찰3", "chk1") = True
                End Select

                ' 감각 is field(4) in B1. B2 reads 감각 from field(1) instead.
                Select Case cf.field(4)
                    Case "1"
                        infosetimg(sheet, "감각1", "chk1") = True
                    Case "2"
                        infosetimg(sheet, "감각2", "chk1") = True
                    Case "3"
                        infosetimg(sheet, "감각3", "chk1") = True
                    Case "4"
                        infosetimg(sheet, "감각4", "chk1") = True
                End Select

                ' 습기 is field(5) in B1 and field(2) in B2.
                Select Case cf.field(5)
                    Case "1"
                        infosetimg(sheet, "습기1", "chk1") = True
                    Case "2"
                        infosetimg(sheet, "습기2", "chk1") = True
                    Case "3"
                        infosetimg(sheet, "습기3", "chk1") = True
                    Case "4"
                        infosetimg(sheet, "습기4", "chk1") = True
                End Select

                ' 활동 is field(6), the last B1 row. B2 reads it from field(3).
                Select Case cf.field(6)
                    Case "1"
                        infosetimg(sheet, "활동1", "chk1") = True
                    Case "2"
                        infosetimg(sheet, "활동2", "chk1") = True
                    Case "3"
                        infosetimg(sheet, "활동3", "chk1") = True
                    Case "4"
                        infosetimg(sheet, "활동4", "chk1") = True
                End Select

                INFOSET(sheet, "평가자") = cf.InUser
                ' This write runs without the empty check above, so 총점 is written even when Score
                ' is empty.
                INFOSET(sheet, "총점") = cf.Score

            Case "B2" '인쇄용 B1

                ' B2 draws chkmini images where B1 draws chk; the cell names are the same.
                For k As Integer = 1 To 4
                    ' These reset loops match B1 cell for cell, five four-box rows and then 마찰's
                    ' three. Only the image names differ.
                    infosetimg(sheet, "기동력" & k, "chkmini0") = True
                    infosetimg(sheet, "영양" & k, "chkmini0") = True
                    infosetimg(sheet, "감각" & k, "chkmini0") = True
                    infosetimg(sheet, "습기" & k, "chkmini0") = True
                    infosetimg(sheet, "활동" & k, "chkmini0") = True
                Next k

                ' 마찰 again gets a three-box reset, so its text cases below stop at "3".
                For k As Integer = 1 To 3
                    infosetimg(sheet, "마찰" & k, "chkmini0") = True
                Next k

                ' B2 reads the same six fields in a different order: 1 감각, 2 습기, 3 활동, 4 기동력, 5
                ' 영양, 6 마찰. The same record printed through B1 puts field(1) on 기동력, but through
                ' B2 on 감각. Each mapping must stay with its own sheet.
                Select Case cf.field(1)
                    Case "1"
                        infosetimg(sheet, "감각1", "chkmini1") = True
                    Case "2"
                        infosetimg(sheet, "감각2", "chkmini1") = True
                    Case "3"
                        infosetimg(sheet, "감각3", "chkmini1") = True
                    Case "4"
                        infosetimg(sheet, "감각4", "chkmini1") = True
                End Select

                ' B2 takes 습기 from field(2). In B1, field(2) is 영양.
                Select Case cf.field(2)
                    Case "1"
                        infosetimg(sheet, "습기1", "chkmini1") = True
                    Case "2"
                        infosetimg(sheet, "습기2", "chkmini1") = True
                    Case "3"
                        infosetimg(sheet, "습기3", "chkmini1") = True
                    Case "4"
                        infosetimg(sheet, "습기4", "chkmini1") = True
                End Select

                ' B2 takes 활동 from field(3). In B1, field(3) is 마찰, which has only three levels.
                Select Case cf.field(3)
                    Case "1"
                        infosetimg(sheet, "활동1", "chkmini1") = True
                    Case "2"
                        infosetimg(sheet, "활동2", "chkmini1") = True
                    Case "3"
                        infosetimg(sheet, "활동3", "chkmini1") = True
                    Case "4"
                        infosetimg(sheet, "활동4", "chkmini1") = True
                End Select

                ' 기동력 moves to field(4) in B2 from field(1) in B1. The four text cases are
                ' unchanged.
                Select Case cf.field(4)
                    Case "1"
                        infosetimg(sheet, "기동력1", "chkmini1") = True
                    Case "2"
                        infosetimg(sheet, "기동력2", "chkmini1") = True
                    Case "3"
                        infosetimg(sheet, "기동력3", "chkmini1") = True
                    Case "4"
                        infosetimg(sheet, "기동력4", "chkmini1") = True
                End Select

                ' 영양 is field(5) in B2. Its cases still run "1" to "4".
                Select Case cf.field(5)
                    Case "1"
                        infosetimg(sheet, "영양1", "chkmini1") = True
                    Case "2"
                        infosetimg(sheet, "영양2", "chkmini1") = True
                    Case "3"
                        infosetimg(sheet, "영양3", "chkmini1") = True
                    Case "4"
                        infosetimg(sheet, "영양4", "chkmini1") = True
                End Select

                ' 마찰 is the last B2 row, at field(6). As in B1, "4" matches no case.
                Select Case cf.field(6)
                    Case "1"
                        infosetimg(sheet, "마찰1", "chkmini1") = True
                    Case "2"
                        infosetimg(sheet, "마찰2", "chkmini1") = True
                    Case "3"
                        infosetimg(sheet, "마찰3", "chkmini1") = True
                End Select

                INFOSET(sheet, "평가자") = cf.InUser
                INFOSET(sheet, "총점") = cf.Score

            ' C1 reads three pain scales from one record: VAS from field(3), FPS from field(4) and
            ' FLACC from fields 5 to 9. The pain details follow from field(10) on. Each scale
            ' writes its own score cell, and 총점 was skipped for C1 above.
            Case "C1" 'VAS
                ' field(1) "1", "2" or "3" marks 통증유, 통증무 or 측정불가 and draws the other two with
                ' chkborder0. Any other value draws none of the three.
                Select Case cf.field(1)
                    ' Each case writes all three images, so this group needs no reset pass. With
                    ' no match, none of the three cells gets an image from this method.
                    Case "1"
                        infosetimg(sheet, "통증유", "chkborder1") = True
                        infosetimg(sheet, "통증무", "chkborder0") = True
                        infosetimg(sheet, "측정불가", "chkborder0") = True
                    Case "2"
                        infosetimg(sheet, "통증유", "chkborder0") = True
                        infosetimg(sheet, "통증무", "chkborder1") = True
                        infosetimg(sheet, "측정불가", "chkborder0") = True
                    Case "3"
                        infosetimg(sheet, "통증유", "chkborder0") = True
                        infosetimg(sheet, "통증무", "chkborder0") = True
                        infosetimg(sheet, "측정불가", "chkborder1") = True
                End Select

                ' This text is written whatever field(1) holds.
                INFOSET(sheet, "측정불가텍스트") = cf.field(2)

                ' VAS uses the chk image pair. All eleven boxes, VAS0 to VAS10, are reset before
                ' field(3) is matched.
                infosetimg(sheet, "VAS0", "chk0") = True
                infosetimg(sheet, "VAS1", "chk0") = True
                infosetimg(sheet, "VAS2", "chk0") = True
                infosetimg(sheet, "VAS3", "chk0") = True
                infosetimg(sheet, "VAS4", "chk0") = True
                infosetimg(sheet, "VAS5", "chk0") = True
                infosetimg(sheet, "VAS6", "chk0") = True
                infosetimg(sheet, "VAS7", "chk0") = True
                infosetimg(sheet, "VAS8", "chk0") = True
                infosetimg(sheet, "VAS9", "chk0") = True
                infosetimg(sheet, "VAS10", "chk0") = True

                ' field(3) holds the VAS score as text, "0" to "10". It marks VAS0 to VAS10 and
                ' prints the same text as VASscore. Any other value, empty included, marks nothing
                ' here.
                Select Case cf.field(3)
                    ' Each case writes VASscore as a literal equal to the text it matched. A
                    ' stored "05" or " 5" matches no case, so VASscore stays unwritten.
                    Case "0"
                        infosetimg(sheet, "VAS0", "chk1") = True
                        INFOSET(sheet, "VASscore") = "0"
                    Case "1"
                        infosetimg(sheet, "VAS1", "chk1") = True
                        INFOSET(sheet, "VASscore") = "1"
                    Case "2"
                        infosetimg(sheet, "VAS2", "chk1") = True
                        INFOSET(sheet, "VASscore") = "2"
                    Case "3"
                        infosetimg(sheet, "VAS3", "chk1") = True
                        INFOSET(sheet, "VASscore") = "3"
                    Case "4"
                        infosetimg(sheet, "VAS4", "chk1") = True
                        INFOSET(sheet, "VASscore") = "4"
                    Case "5"
                        infosetimg(sheet, "VAS5", "chk1") = True
                        INFOSET(sheet, "VASscore") = "5"
                    Case "6"
                        infosetimg(sheet, "VAS6", "chk1") = True
                        INFOSET(sheet, "VASscore") = "6"
                    Case "7"
                        infosetimg(sheet, "VAS7", "chk1") = True
                        INFOSET(sheet, "VASscore") = "7"
                    Case "8"
                        infosetimg(sheet, "VAS8", "chk1") = True
                        INFOSET(sheet, "VASscore") = "8"
                    Case "9"
                        infosetimg(sheet, "VAS9", "chk1") = True
                        INFOSET(sheet, "VASscore") = "9"
                    Case "10"
                        infosetimg(sheet, "VAS10", "chk1") = True
                        INFOSET(sheet, "VASscore") = "10"
                End Select

                ' Only an empty field(3) gets this fallback. An out-of-range value such as "11"
                ' still marks nothing and writes no VASscore.
                If cf.field(3) = "" And cf.Sebugubun = "1" Then '통증무인데 세부구분 1번을 평가했다면
                    ' Here the Select above matched nothing, so every VAS box still holds chk0 and
                    ' VAS0 becomes the only marked box. Sebugubun is compared as text, so only the
                    ' exact "1" applies.
                    INFOSET(sheet, "VASscore") = "0" '통증무점수기입
                    infosetimg(sheet, "VAS0", "chk1") = True
                End If

                'FPS
                infosetimg(sheet, "FPS00", "chk0") = True
                ' FPS00 to FPS55 are named by step, not by score. FPS33 is step 3 in either
                ' layout, and it stands for score 3 or score 6.
                infosetimg(sheet, "FPS11", "chk0") = True
                infosetimg(sheet, "FPS22", "chk0") = True
                infosetimg(sheet, "FPS33", "chk0") = True
                infosetimg(sheet, "FPS44", "chk0") = True
                ' The six step boxes are reset here whichever layout the query below selects.
                infosetimg(sheet, "FPS55", "chk0") = True

                ' The FPS layout is read from the baselist row with bl_gubun 'CF' and bl_code
                ' 'C1_1'. When its bl_etc1 is "1", field(4) holds the step itself, "0" to "5". Any
                ' other bl_etc1, or no row at all, means field(4) holds an even score "0" to "10",
                ' and the step is half of it. The query runs on every C1 print.
                Dim fpsSql As String = " select bl_etc1 from baselist where bl_gubun = 'CF' and bl_code = 'C1_1' "
                ' My_SELECT runs the fixed query with myCon and WSREC.DBDir. Only the row count
                ' and the first row's bl_etc1 are used, so any further matching rows are ignored.
                Dim dtTmpFPS As DataTable = My_SELECT(myCon, fpsSql, WSREC.DBDir)

                ' An empty result skips the bl_etc1 read altogether and goes to the even-score
                ' list in the outer Else.
                If dtTmpFPS.Rows.Count <> 0 Then
                    ' Score and step are the same number in this layout. For example, "4" prints 4
                    ' in both cells and marks FPS44.
                    If dtTmpFPS.Rows(0)("bl_etc1") = "1" Then  '새버전 5개 화살표
                        ' In this layout the cases run "0" to "5". A stored "10" or "8" matches
                        ' nothing here, though the even-score layout would accept it.
                        Select Case cf.field(4)
                            Case "0"
                                infosetimg(sheet, "FPS00", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "0"
                                INFOSET(sheet, "FPSstep") = "0"
                            Case "1"
                                infosetimg(sheet, "FPS11", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "1"
                                INFOSET(sheet, "FPSstep") = "1"
                            Case "2"
                                infosetimg(sheet, "FPS22", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "2"
                                INFOSET(sheet, "FPSstep") = "2"
                            Case "3"
                                infosetimg(sheet, "FPS33", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "3"
                                INFOSET(sheet, "FPSstep") = "3"
                            Case "4"
                                infosetimg(sheet, "FPS44", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "4"
                                INFOSET(sheet, "FPSstep") = "4"
                            Case "5"
                                infosetimg(sheet, "FPS55", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "5"
                                INFOSET(sheet, "FPSstep") = "5"
                        End Select
                    Else
                        ' Even-score layout. For example, a stored "6" prints FPSscore 6 and
                        ' FPSstep 3 and marks FPS33. An odd value such as "3" matches no case, so
                        ' no FPS box gets the 1 image and neither score cell is written.
                        Select Case cf.field(4)
                            ' In this layout the step is the score divided by two. For example, a
                            ' stored "8" prints FPSscore 8 and FPSstep 4 and marks FPS44.
                            Case "0"
                                infosetimg(sheet, "FPS00", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "0"
                                INFOSET(sheet, "FPSstep") = "0"
                            Case "2"
                                infosetimg(sheet, "FPS11", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "2"
                                INFOSET(sheet, "FPSstep") = "1"
                            Case "4"
                                infosetimg(sheet, "FPS22", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "4"
                                INFOSET(sheet, "FPSstep") = "2"
                            Case "6"
                                infosetimg(sheet, "FPS33", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "6"
                                INFOSET(sheet, "FPSstep") = "3"
                            Case "8"
                                infosetimg(sheet, "FPS44", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "8"
                                INFOSET(sheet, "FPSstep") = "4"
                            Case "10"
                                infosetimg(sheet, "FPS55", "chk1") = True
                                INFOSET(sheet, "FPSscore") = "10"
                                INFOSET(sheet, "FPSstep") = "5"
                        End Select
                    End If

                Else
                    ' With no setting row, the same even-score layout as the Else branch above is
                    ' used. The two case lists must stay identical if either one changes.
                    Select Case cf.field(4)
                        ' A stored "10" marks FPS55 and prints FPSscore 10 with FPSstep 5, exactly
                        ' as in the matching case above.
                        Case "0"
                            infosetimg(sheet, "FPS00", "chk1") = True
                            INFOSET(sheet, "FPSscore") = "0"
                            INFOSET(sheet, "FPSstep") = "0"
                        Case "2"
                            infosetimg(sheet, "FPS11", "chk1") = True
                            INFOSET(sheet, "FPSscore") = "2"
                            INFOSET(sheet, "FPSstep") = "1"
                        Case "4"
                            infosetimg(sheet, "FPS22", "chk1") = True
                            INFOSET(sheet, "FPSscore") = "4"
                            INFOSET(sheet, "FPSstep") = "2"
                        Case "6"
                            infosetimg(sheet, "FPS33", "chk1") = True
                            INFOSET(sheet, "FPSscore") = "6"
                            INFOSET(sheet, "FPSstep") = "3"
                        Case "8"
                            infosetimg(sheet, "FPS44", "chk1") = True
                            INFOSET(sheet, "FPSscore") = "8"
                            INFOSET(sheet, "FPSstep") = "4"
                        Case "10"
                            infosetimg(sheet, "FPS55", "chk1") = True
                            INFOSET(sheet, "FPSscore") = "10"
                            INFOSET(sheet, "FPSstep") = "5"
                    End Select
                End If

                ' An empty FPS answer prints 0 and marks FPS00 only when Sebugubun is "2". Across
                ' this case, Sebugubun "1", "2" and "3" line up with the VAS, FPS and FLACC
                ' fallbacks. Only the scale named there turns an empty answer into 0.
                If cf.field(4) = "" And cf.Sebugubun = "2" Then
                    INFOSET(sheet, "FPSscore") = "0"
                    INFOSET(sheet, "FPSstep") = "0"
                    infosetimg(sheet, "FPS00", "chk1") = True
                End If

                'FLACC
                infosetimg(sheet, "FLACCf0", "chkmini0") = True
                infosetimg(sheet, "FLACCf1", "chkmini0") = True
                infosetimg(sheet, "FLACCf2", "chkmini0") = True
                infosetimg(sheet, "FLACCl0", "chkmini0") = True
                infosetimg(sheet, "FLACCl1", "chkmini0") = True
                infosetimg(sheet, "FLACCl2", "chkmini0") = True
                infosetimg(sheet, "FLACCa0", "chkmini0") = True
                infosetimg(sheet, "FLACCa1", "chkmini0") = True
                infosetimg(sheet, "FLACCa2", "chkmini0") = True
                infosetimg(sheet, "FLACCc0", "chkmini0") = True
                infosetimg(sheet, "FLACCc1", "chkmini0") = True
                infosetimg(sheet, "FLACCc2", "chkmini0") = True
                infosetimg(sheet, "FLACCcc0", "chkmini0") = True
                infosetimg(sheet, "FLACCcc1", "chkmini0") = True
                infosetimg(sheet, "FLACCcc2", "chkmini0") = True
                ' FLACC fields 5 to 9 are face, legs, activity, cry and consolability, each "0" to
                ' "2". A part's score variable is set only when its case matches.
                Select Case cf.field(5)
                    Case "0"
                        infosetimg(sheet, "FLACCf0", "chkmini1") = True
                        ' Setting 0 only repeats the starting value. The case still matters,
                        ' because it is what draws FLACCf0 with chkmini1.
                        faceScore = 0
                    Case "1"
                        infosetimg(sheet, "FLACCf1", "chkmini1") = True
                        faceScore = 1
                    Case "2"
                        infosetimg(sheet, "FLACCf2", "chkmini1") = True
                        faceScore = 2
                End Select
                ' Legs reads field(6) with the same three text cases. An unmatched value leaves
                ' legsScore at 0 and all three FLACCl boxes at chkmini0.
                Select Case cf.field(6)
                    Case "0"
                        infosetimg(sheet, "FLACCl0", "chkmini1") = True
                        legsScore = 0
                    Case "1"
                        infosetimg(sheet, "FLACCl1", "chkmini1") = True
                        legsScore = 1
                    Case "2"
                        infosetimg(sheet, "FLACCl2", "chkmini1") = True
                        legsScore = 2
                End Select
                ' Activity reads field(7), with the same cases and the same default of 0.
                Select Case cf.field(7)
                    Case "0"
                        infosetimg(sheet, "FLACCa0", "chkmini1") = True
                        activityScore = 0
                    Case "1"
                        infosetimg(sheet, "FLACCa1", "chkmini1") = True
                        activityScore = 1
                    Case "2"
                        infosetimg(sheet, "FLACCa2", "chkmini1") = True
                        activityScore = 2
                End Select
                ' Cry reads field(8). Its cells are FLACCc0 to FLACCc2, one letter shorter than
                ' consolability's.
                Select Case cf.field(8)
                    Case "0"
                        infosetimg(sheet, "FLACCc0", "chkmini1") = True
                        cryScore = 0
                    Case "1"
                        infosetimg(sheet, "FLACCc1", "chkmini1") = True
                        cryScore = 1
                    Case "2"
                        infosetimg(sheet, "FLACCc2", "chkmini1") = True
                        cryScore = 2
                End Select
                ' Consolability reads field(9), the last FLACC part. It uses the doubled letters
                ' cc to tell its cells apart from cry's.
                Select Case cf.field(9)
                    Case "0"
                        infosetimg(sheet, "FLACCcc0", "chkmini1") = True
                        consolabilityScore = 0
                    Case "1"
                        infosetimg(sheet, "FLACCcc1", "chkmini1") = True
                        consolabilityScore = 1
                    Case "2"
                        infosetimg(sheet, "FLACCcc2", "chkmini1") = True
                        consolabilityScore = 2
                End Select
                ' When all five FLACC parts are empty, the scale counts as unused. The cell gets
                ' "0" only when Sebugubun is "3" and is cleared otherwise. If any part is filled,
                ' a part that is empty or outside "0" to "2" adds 0, because its Integer starts at
                ' 0.
                If cf.field(5) = "" And cf.field(6) = "" And cf.field(7) = "" And cf.field(8) = "" And cf.field(9) = "" Then
                    ' This branch always writes the cell, with "0" or with empty text. The VAS and
                    ' FPS fallbacks above leave their cells untouched when Sebugubun does not
                    ' match.
                    If cf.Sebugubun = "3" Then
                        INFOSET(sheet, "FLACCscore") = "0"
                    Else
                        INFOSET(sheet, "FLACCscore") = ""
                    End If
                Else
                    ' Each part is 0 to 2, so the sum runs from 0 to 10. For example, face 1, legs
                    ' 2, activity 0, cry 1 and consolability 1 give 5.
                    INFOSET(sheet, "FLACCscore") = faceScore + legsScore + activityScore + cryScore + consolabilityScore
                End If

                '통증평가 (신)
                If cf.field(10) = "0" Then
                    infosetimg(sheet, "위치1", "chkborder0") = True
                Else
                    infosetimg(sheet, "위치1", "chkborder1") = True
                End If

                If cf.field(11) = "0" Then
                    infosetimg(sheet, "위치2", "chkborder0") = True
                Else
                    infosetimg(sheet, "위치2", "chkborder1") = True
                End If

                If cf.field(12) = "0" Then
                    infosetimg(sheet, "위치3", "chkborder0") = True
                Else
                    infosetimg(sheet, "위치3", "chkborder1") = True
                End If

                If cf.field(13) = "0" Then
                    infosetimg(sheet, "위치4", "chkborder0") = True
                Else
                    infosetimg(sheet, "위치4", "chkborder1") = True
                End If

                If cf.field(14) = "0" Then
                    infosetimg(sheet, "위치5", "chkborder0") = True
                Else
                    infosetimg(sheet, "위치5", "chkborder1") = True
                End If

                ' Fields 10 to 14 are 위치1 to 위치5 and field 15 is their text. Fields 16 to 29 are
                ' 양상1 to 양상14 and field 30 is their text. Only "0" leaves a box unmarked, so an
                ' empty value prints as marked.
                INFOSET(sheet, "위치텍스트") = cf.field(15)

                ' The 양상 box number is the field number minus 15. For example, field(20) draws
                ' 양상5.
                If cf.field(16) = "0" Then
                    infosetimg(sheet, "양상1", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상1", "chkborder1") = True
                End If

                If cf.field(17) = "0" Then
                    infosetimg(sheet, "양상2", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상2", "chkborder1") = True
                End If

                If cf.field(18) = "0" Then
                    infosetimg(sheet, "양상3", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상3", "chkborder1") = True
                End If

                If cf.field(19) = "0" Then
                    infosetimg(sheet, "양상4", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상4", "chkborder1") = True
                End If

                If cf.field(20) = "0" Then
                    infosetimg(sheet, "양상5", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상5", "chkborder1") = True
                End If

                If cf.field(21) = "0" Then
                    infosetimg(sheet, "양상6", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상6", "chkborder1") = True
                End If

                ' 양상7 at field 22 sits midway through the group, which runs to 양상14 at field 29.
                If cf.field(22) = "0" Then
                    infosetimg(sheet, "양상7", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상7", "chkborder1") = True
                End If

                If cf.field(23) = "0" Then
                    infosetimg(sheet, "양상8", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상8", "chkborder1") = True
                End If

                If cf.field(24) = "0" Then
                    infosetimg(sheet, "양상9", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상9", "chkborder1") = True
                End If

                If cf.field(25) = "0" Then
                    infosetimg(sheet, "양상10", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상10", "chkborder1") = True
                End If

                If cf.field(26) = "0" Then
                    infosetimg(sheet, "양상11", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상11", "chkborder1") = True
                End If

                If cf.field(27) = "0" Then
                    infosetimg(sheet, "양상12", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상12", "chkborder1") = True
                End If

                If cf.field(28) = "0" Then
                    infosetimg(sheet, "양상13", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상13", "chkborder1") = True
                End If

                If cf.field(29) = "0" Then
                    infosetimg(sheet, "양상14", "chkborder0") = True
                Else
                    infosetimg(sheet, "양상14", "chkborder1") = True
                End If

                ' The 양상 text is written whether or not any 양상 box is marked.
                INFOSET(sheet, "양상텍스트") = cf.field(30)

                ' field(31) "1" to "4" marks one 빈도 box; field(32) is its text.
                infosetimg(sheet, "빈도1", "chkradio0") = True
                infosetimg(sheet, "빈도2", "chkradio0") = True
                infosetimg(sheet, "빈도3", "chkradio0") = True
                infosetimg(sheet, "빈도4", "chkradio0") = True
                ' field(31) is compared as text, so only the exact strings "1" to "4" mark a 빈도
                ' box.
                Select Case cf.field(31)
                    Case "1"
                        infosetimg(sheet, "빈도1", "chkradio1") = True
                    Case "2"
                        infosetimg(sheet, "빈도2", "chkradio1") = True
                    Case "3"
                        infosetimg(sheet, "빈도3", "chkradio1") = True
                    Case "4"
                        infosetimg(sheet, "빈도4", "chkradio1") = True
                End Select

                ' The 빈도 text prints whatever field(31) holds, including when no 빈도 box is marked.
                INFOSET(sheet, "빈도텍스트") = cf.field(32)

                ' All six 기간 boxes are reset, but only five have codes. 기간6 is reached only
                ' through the Case Else below.
                infosetimg(sheet, "기간1", "chkradio0") = True
                infosetimg(sheet, "기간2", "chkradio0") = True
                infosetimg(sheet, "기간3", "chkradio0") = True
                infosetimg(sheet, "기간4", "chkradio0") = True
                infosetimg(sheet, "기간5", "chkradio0") = True
                infosetimg(sheet, "기간6", "chkradio0") = True
                ' field(33) holds either a code PP01 to PP05 or, for the sixth choice, the free
                ' text itself. Any other non-empty value marks 기간6 and is printed as 통증텍스트. An
                ' empty value marks nothing and leaves 통증텍스트 unwritten.
                Select Case cf.field(33)
                    Case "PP01"
                        infosetimg(sheet, "기간1", "chkradio1") = True
                    Case "PP02"
                        infosetimg(sheet, "기간2", "chkradio1") = True
                    Case "PP03"
                        infosetimg(sheet, "기간3", "chkradio1") = True
                    Case "PP04"
                        infosetimg(sheet, "기간4", "chkradio1") = True
                    Case "PP05"
                        infosetimg(sheet, "기간5", "chkradio1") = True
                    Case Else
                        If cf.field(33) <> "" Then
                            infosetimg(sheet, "기간6", "chkradio1") = True
                            ' 통증텍스트 receives the same text that selected 기간6. For example, a
                            ' stored "2주" marks 기간6 and prints 2주 in that cell.
                            INFOSET(sheet, "통증텍스트") = cf.field(33)
                        End If
                End Select

                ' 중재1 marks are fields 34 to 38, with field 39 as text. 중재2 marks are fields 40 to
                ' 45, with field 46 as text and field 47 as the drug. Field 48 is the remaining
                ' text, and fields 49 to 50 are the response and its text.
                If cf.field(34) = "0" Then
                    infosetimg(sheet, "중재1_1", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재1_1", "chkborder1") = True
                End If

                ' The 중재1 box number is the field number minus 33. 중재1_5, at field 38, is the last
                ' one before the 중재1 text.
                If cf.field(35) = "0" Then
                    infosetimg(sheet, "중재1_2", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재1_2", "chkborder1") = True
                End If

                If cf.field(36) = "0" Then
                    infosetimg(sheet, "중재1_3", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재1_3", "chkborder1") = True
                End If

                If cf.field(37) = "0" Then
                    infosetimg(sheet, "중재1_4", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재1_4", "chkborder1") = True
                End If

                If cf.field(38) = "0" Then
                    infosetimg(sheet, "중재1_5", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재1_5", "chkborder1") = True
                End If

                INFOSET(sheet, "중재1_텍스트") = cf.field(39)

                ' The 중재2 box number is the field number minus 39. 중재2_6 is field 45.
                If cf.field(40) = "0" Then
                    infosetimg(sheet, "중재2_1", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재2_1", "chkborder1") = True
                End If

                If cf.field(41) = "0" Then
                    infosetimg(sheet, "중재2_2", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재2_2", "chkborder1") = True
                End If

                If cf.field(42) = "0" Then
                    infosetimg(sheet, "중재2_3", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재2_3", "chkborder1") = True
                End If

                If cf.field(43) = "0" Then
                    infosetimg(sheet, "중재2_4", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재2_4", "chkborder1") = True
                End If

                If cf.field(44) = "0" Then
                    infosetimg(sheet, "중재2_5", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재2_5", "chkborder1") = True
                End If

                If cf.field(45) = "0" Then
                    infosetimg(sheet, "중재2_6", "chkborder0") = True
                Else
                    infosetimg(sheet, "중재2_6", "chkborder1") = True
                End If

                ' The three text cells are filled in field order 46, 47 and 48, each copied as
                ' stored whatever the boxes show.
                INFOSET(sheet, "중재2_텍스트") = cf.field(46)

                INFOSET(sheet, "중재2_약품") = cf.field(47)

                INFOSET(sheet, "중재기타텍스트") = cf.field(48)

                ' The four response boxes are reset to chkradio0 before field(49), compared as
                ' text, marks at most one of them.
                infosetimg(sheet, "환자반응1", "chkradio0") = True
                infosetimg(sheet, "환자반응2", "chkradio0") = True
                infosetimg(sheet, "환자반응3", "chkradio0") = True
                infosetimg(sheet, "환자반응4", "chkradio0") = True
                ' field(49) "1" to "4" marks one response box; any other value marks none.
                Select Case cf.field(49)
                    Case "1"
                        infosetimg(sheet, "환자반응1", "chkradio1") = True
                    Case "2"
                        infosetimg(sheet, "환자반응2", "chkradio1") = True
                    Case "3"
                        infosetimg(sheet, "환자반응3", "chkradio1") = True
                    Case "4"
                        infosetimg(sheet, "환자반응4", "chkradio1") = True
                End Select

                INFOSET(sheet, "환자반응텍스트") = cf.field(50)

                INFOSET(sheet, "평가자") = cf.InUser

            ' D1 reads fields 1 to 30 and fftext5. It writes no score or total of its own, so
            ' anything in 총점 comes from the Score write before the Select.
            Case "D1"
                ' The doctor cell comes from fftext5, not from field(). D2 does the same.
                INFOSET(sheet, "의사") = cf.fftext5

                ' D1 first draws both the _0 and the _1 box of all 30 items with chkborder0, then
                ' marks one box of each pair. Items by field: 1–5 시간, 6–10 장소, 11–13 기억등록, 14–18
                ' 주의, 19–21 기억회상, 22–30 언어.
                infosetimg(sheet, "시간1_0", "chkborder0") = True
                infosetimg(sheet, "시간1_1", "chkborder0") = True
                infosetimg(sheet, "시간2_0", "chkborder0") = True
                infosetimg(sheet, "시간2_1", "chkborder0") = True
                infosetimg(sheet, "시간3_0", "chkborder0") = True
                infosetimg(sheet, "시간3_1", "chkborder0") = True
                infosetimg(sheet, "시간4_0", "chkborder0") = True
                infosetimg(sheet, "시간4_1", "chkborder0") = True
                infosetimg(sheet, "시간5_0", "chkborder0") = True
                infosetimg(sheet, "시간5_1", "chkborder0") = True
                infosetimg(sheet, "장소1_0", "chkborder0") = True
                infosetimg(sheet, "장소1_1", "chkborder0") = True
                infosetimg(sheet, "장소2_0", "chkborder0") = True
                infosetimg(sheet, "장소2_1", "chkborder0") = True
                infosetimg(sheet, "장소3_0", "chkborder0") = True
                infosetimg(sheet, "장소3_1", "chkborder0") = True
                infosetimg(sheet, "장소4_0", "chkborder0") = True
                infosetimg(sheet, "장소4_1", "chkborder0") = True
                infosetimg(sheet, "장소5_0", "chkborder0") = True
                infosetimg(sheet, "장소5_1", "chkborder0") = True
                infosetimg(sheet, "기억등록1_0", "chkborder0") = True
                infosetimg(sheet, "기억등록1_1", "chkborder0") = True
                infosetimg(sheet, "기억등록2_0", "chkborder0") = True
                infosetimg(sheet, "기억등록2_1", "chkborder0") = True
                infosetimg(sheet, "기억등록3_0", "chkborder0") = True
                infosetimg(sheet, "기억등록3_1", "chkborder0") = True
                infosetimg(sheet, "주의1_0", "chkborder0") = True
                infosetimg(sheet, "주의1_1", "chkborder0") = True
                infosetimg(sheet, "주의2_0", "chkborder0") = True
                infosetimg(sheet, "주의2_1", "chkborder0") = True
                infosetimg(sheet, "주의3_0", "chkborder0") = True
                infosetimg(sheet, "주의3_1", "chkborder0") = True
                infosetimg(sheet, "주의4_0", "chkborder0") = True
                infosetimg(sheet, "주의4_1", "chkborder0") = True
                infosetimg(sheet, "주의5_0", "chkborder0") = True
                infosetimg(sheet, "주의5_1", "chkborder0") = True
                infosetimg(sheet, "기억회상1_0", "chkborder0") = True
                infosetimg(sheet, "기억회상1_1", "chkborder0") = True
                infosetimg(sheet, "기억회상2_0", "chkborder0") = True
                infosetimg(sheet, "기억회상2_1", "chkborder0") = True
                infosetimg(sheet, "기억회상3_0", "chkborder0") = True
                infosetimg(sheet, "기억회상3_1", "chkborder0") = True
                infosetimg(sheet, "언어1_0", "chkborder0") = True
                infosetimg(sheet, "언어1_1", "chkborder0") = True
                infosetimg(sheet, "언어2_0", "chkborder0") = True
                infosetimg(sheet, "언어2_1", "chkborder0") = True
                infosetimg(sheet, "언어3_0", "chkborder0") = True
                infosetimg(sheet, "언어3_1", "chkborder0") = True
                infosetimg(sheet, "언어4_0", "chkborder0") = True
                infosetimg(sheet, "언어4_1", "chkborder0") = True
                infosetimg(sheet, "언어5_0", "chkborder0") = True
                infosetimg(sheet, "언어5_1", "chkborder0") = True
                infosetimg(sheet, "언어6_0", "chkborder0") = True
                infosetimg(sheet, "언어6_1", "chkborder0") = True
                infosetimg(sheet, "언어7_0", "chkborder0") = True
                infosetimg(sheet, "언어7_1", "chkborder0") = True
                infosetimg(sheet, "언어8_0", "chkborder0") = True
                infosetimg(sheet, "언어8_1", "chkborder0") = True
                infosetimg(sheet, "언어9_0", "chkborder0") = True
                infosetimg(sheet, "언어9_1", "chkborder0") = True

                ' Only "0" marks the _0 box. Any other value, empty included, marks _1, so every
                ' D1 item always ends with exactly one of its two boxes marked.
                If cf.field(1) = "0" Then
                    infosetimg(sheet, "시간1_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "시간1_1", "chkborder1") = True
                End If

                ' The unchosen box of each pair keeps chkborder0 from the reset pass, not from an
                ' Else. Without that pass, this method would never draw the unchosen box at all.
                If cf.field(2) = "0" Then
                    infosetimg(sheet, "시간2_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "시간2_1", "chkborder1") = True
                End If

                If cf.field(3) = "0" Then
                    infosetimg(sheet, "시간3_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "시간3_1", "chkborder1") = True
                End If

                If cf.field(4) = "0" Then
                    infosetimg(sheet, "시간4_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "시간4_1", "chkborder1") = True
                End If

                If cf.field(5) = "0" Then
                    infosetimg(sheet, "시간5_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "시간5_1", "chkborder1") = True
                End If

                ' The 장소 items are fields 6 to 10, so the item number is the field number minus 5.
                ' field(8) is 장소3.
                If cf.field(6) = "0" Then
                    infosetimg(sheet, "장소1_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "장소1_1", "chkborder1") = True
                End If

                If cf.field(7) = "0" Then
                    infosetimg(sheet, "장소2_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "장소2_1", "chkborder1") = True
                End If

                If cf.field(8) = "0" Then
                    infosetimg(sheet, "장소3_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "장소3_1", "chkborder1") = True
                End If

                If cf.field(9) = "0" Then
                    infosetimg(sheet, "장소4_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "장소4_1", "chkborder1") = True
                End If

                If cf.field(10) = "0" Then
                    infosetimg(sheet, "장소5_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "장소5_1", "chkborder1") = True
                End If

                ' The 기억등록 items are fields 11 to 13, so the item number is the field number minus
                ' 10.
                If cf.field(11) = "0" Then
                    infosetimg(sheet, "기억등록1_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억등록1_1", "chkborder1") = True
                End If

                If cf.field(12) = "0" Then
                    infosetimg(sheet, "기억등록2_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억등록2_1", "chkborder1") = True
                End If

                If cf.field(13) = "0" Then
                    infosetimg(sheet, "기억등록3_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억등록3_1", "chkborder1") = True
                End If

                ' The 주의 items are fields 14 to 18, so the item number is the field number minus
                ' 13. field(16) is 주의3.
                If cf.field(14) = "0" Then
                    infosetimg(sheet, "주의1_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "주의1_1", "chkborder1") = True
                End If

                If cf.field(15) = "0" Then
                    infosetimg(sheet, "주의2_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "주의2_1", "chkborder1") = True
                End If

                If cf.field(16) = "0" Then
                    infosetimg(sheet, "주의3_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "주의3_1", "chkborder1") = True
                End If

                If cf.field(17) = "0" Then
                    infosetimg(sheet, "주의4_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "주의4_1", "chkborder1") = True
                End If

                If cf.field(18) = "0" Then
                    infosetimg(sheet, "주의5_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "주의5_1", "chkborder1") = True
                End If

                ' The 기억회상 items are fields 19 to 21, so the item number is the field number minus
                ' 18.
                If cf.field(19) = "0" Then
                    infosetimg(sheet, "기억회상1_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억회상1_1", "chkborder1") = True
                End If

                If cf.field(20) = "0" Then
                    infosetimg(sheet, "기억회상2_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억회상2_1", "chkborder1") = True
                End If

                If cf.field(21) = "0" Then
                    infosetimg(sheet, "기억회상3_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억회상3_1", "chkborder1") = True
                End If

                ' The 언어 items are fields 22 to 30, so the item number is the field number minus
                ' 21. 언어9, at field 30, is the last field D1 reads.
                If cf.field(22) = "0" Then
                    infosetimg(sheet, "언어1_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어1_1", "chkborder1") = True
                End If

                If cf.field(23) = "0" Then
                    infosetimg(sheet, "언어2_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어2_1", "chkborder1") = True
                End If

                If cf.field(24) = "0" Then
                    infosetimg(sheet, "언어3_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어3_1", "chkborder1") = True
                End If

                If cf.field(25) = "0" Then
                    infosetimg(sheet, "언어4_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어4_1", "chkborder1") = True
                End If

                If cf.field(26) = "0" Then
                    infosetimg(sheet, "언어5_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어5_1", "chkborder1") = True
                End If

                If cf.field(27) = "0" Then
                    infosetimg(sheet, "언어6_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어6_1", "chkborder1") = True
                End If

                If cf.field(28) = "0" Then
                    infosetimg(sheet, "언어7_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어7_1", "chkborder1") = True
                End If

                If cf.field(29) = "0" Then
                    infosetimg(sheet, "언어8_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어8_1", "chkborder1") = True
                End If

                If cf.field(30) = "0" Then
                    infosetimg(sheet, "언어9_0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어9_1", "chkborder1") = True
                End If

            ' D2 keeps D1's image pair and its "0" rule for pairs. Its cell names use a letter for
            ' the item, A to E, followed by the box number, as in 시간지남력C1.
            Case "D2"
                INFOSET(sheet, "의사") = cf.fftext5

                ' D2 items by field: 1–3 기억등록 A–C, 4–8 시간지남력 A–E, 9–13 장소지남력 A–E, 14–16 기억회상 A–C,
                ' 17–21 주의집중 A–E, 22–26 언어 A–E, 27 그리기A. 언어A has boxes 0 to 2 and 언어C has boxes 0
                ' to 3; the other items are pairs.
                infosetimg(sheet, "기억등록A0", "chkborder0") = True
                ' All 57 boxes are reset before any mark, including the three 언어A boxes and the
                ' four 언어C boxes.
                infosetimg(sheet, "기억등록A1", "chkborder0") = True
                infosetimg(sheet, "기억등록B0", "chkborder0") = True
                infosetimg(sheet, "기억등록B1", "chkborder0") = True
                infosetimg(sheet, "기억등록C0", "chkborder0") = True
                infosetimg(sheet, "기억등록C1", "chkborder0") = True
                infosetimg(sheet, "시간지남력A0", "chkborder0") = True
                infosetimg(sheet, "시간지남력A1", "chkborder0") = True
                infosetimg(sheet, "시간지남력B0", "chkborder0") = True
                infosetimg(sheet, "시간지남력B1", "chkborder0") = True
                infosetimg(sheet, "시간지남력C0", "chkborder0") = True
                infosetimg(sheet, "시간지남력C1", "chkborder0") = True
                infosetimg(sheet, "시간지남력D0", "chkborder0") = True
                infosetimg(sheet, "시간지남력D1", "chkborder0") = True
                infosetimg(sheet, "시간지남력E0", "chkborder0") = True
                infosetimg(sheet, "시간지남력E1", "chkborder0") = True
                infosetimg(sheet, "장소지남력A0", "chkborder0") = True
                infosetimg(sheet, "장소지남력A1", "chkborder0") = True
                infosetimg(sheet, "장소지남력B0", "chkborder0") = True
                infosetimg(sheet, "장소지남력B1", "chkborder0") = True
                infosetimg(sheet, "장소지남력C0", "chkborder0") = True
                infosetimg(sheet, "장소지남력C1", "chkborder0") = True
                infosetimg(sheet, "장소지남력D0", "chkborder0") = True
                infosetimg(sheet, "장소지남력D1", "chkborder0") = True
                infosetimg(sheet, "장소지남력E0", "chkborder0") = True
                infosetimg(sheet, "장소지남력E1", "chkborder0") = True
                infosetimg(sheet, "기억회상A0", "chkborder0") = True
                infosetimg(sheet, "기억회상A1", "chkborder0") = True
                infosetimg(sheet, "기억회상B0", "chkborder0") = True
                infosetimg(sheet, "기억회상B1", "chkborder0") = True
                infosetimg(sheet, "기억회상C0", "chkborder0") = True
                infosetimg(sheet, "기억회상C1", "chkborder0") = True
                infosetimg(sheet, "주의집중A0", "chkborder0") = True
                infosetimg(sheet, "주의집중A1", "chkborder0") = True
                infosetimg(sheet, "주의집중B0", "chkborder0") = True
                infosetimg(sheet, "주의집중B1", "chkborder0") = True
                infosetimg(sheet, "주의집중C0", "chkborder0") = True
                infosetimg(sheet, "주의집중C1", "chkborder0") = True
                infosetimg(sheet, "주의집중D0", "chkborder0") = True
                infosetimg(sheet, "주의집중D1", "chkborder0") = True
                infosetimg(sheet, "주의집중E0", "chkborder0") = True
                infosetimg(sheet, "주의집중E1", "chkborder0") = True
                infosetimg(sheet, "언어A0", "chkborder0") = True
                infosetimg(sheet, "언어A1", "chkborder0") = True
                infosetimg(sheet, "언어A2", "chkborder0") = True
                infosetimg(sheet, "언어B0", "chkborder0") = True
                infosetimg(sheet, "언어B1", "chkborder0") = True
                infosetimg(sheet, "언어C0", "chkborder0") = True
                infosetimg(sheet, "언어C1", "chkborder0") = True
                infosetimg(sheet, "언어C2", "chkborder0") = True
                infosetimg(sheet, "언어C3", "chkborder0") = True
                infosetimg(sheet, "언어D0", "chkborder0") = True
                infosetimg(sheet, "언어D1", "chkborder0") = True
                infosetimg(sheet, "언어E0", "chkborder0") = True
                infosetimg(sheet, "언어E1", "chkborder0") = True
                infosetimg(sheet, "그리기A0", "chkborder0") = True
                infosetimg(sheet, "그리기A1", "chkborder0") = True

                ' D2 pairs follow the D1 rule: "0" marks the 0 box and anything else marks the 1
                ' box.
                If cf.field(1) = "0" Then
                    infosetimg(sheet, "기억등록A0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억등록A1", "chkborder1") = True
                End If

                If cf.field(2) = "0" Then
                    infosetimg(sheet, "기억등록B0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억등록B1", "chkborder1") = True
                End If

                If cf.field(3) = "0" Then
                    infosetimg(sheet, "기억등록C0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억등록C1", "chkborder1") = True
                End If

                ' The 시간지남력 items A to E are fields 4 to 8.
                If cf.field(4) = "0" Then
                    infosetimg(sheet, "시간지남력A0", "chkborder1") = True
                Else
                    infosetimg(sheet, "시간지남력A1", "chkborder1") = True
                End If

                If cf.field(5) = "0" Then
                    infosetimg(sheet, "시간지남력B0", "chkborder1") = True
                Else
                    infosetimg(sheet, "시간지남력B1", "chkborder1") = True
                End If

                If cf.field(6) = "0" Then
                    infosetimg(sheet, "시간지남력C0", "chkborder1") = True
                Else
                    infosetimg(sheet, "시간지남력C1", "chkborder1") = True
                End If

                If cf.field(7) = "0" Then
                    infosetimg(sheet, "시간지남력D0", "chkborder1") = True
                Else
                    infosetimg(sheet, "시간지남력D1", "chkborder1") = True
                End If

                If cf.field(8) = "0" Then
                    infosetimg(sheet, "시간지남력E0", "chkborder1") = True
                Else
                    infosetimg(sheet, "시간지남력E1", "chkborder1") = True
                End If

                ' The 장소지남력 items A to E are fields 9 to 13.
                If cf.field(9) = "0" Then
                    infosetimg(sheet, "장소지남력A0", "chkborder1") = True
                Else
                    infosetimg(sheet, "장소지남력A1", "chkborder1") = True
                End If

                If cf.field(10) = "0" Then
                    infosetimg(sheet, "장소지남력B0", "chkborder1") = True
                Else
                    infosetimg(sheet, "장소지남력B1", "chkborder1") = True
                End If

                If cf.field(11) = "0" Then
                    infosetimg(sheet, "장소지남력C0", "chkborder1") = True
                Else
                    infosetimg(sheet, "장소지남력C1", "chkborder1") = True
                End If

                If cf.field(12) = "0" Then
                    infosetimg(sheet, "장소지남력D0", "chkborder1") = True
                Else
                    infosetimg(sheet, "장소지남력D1", "chkborder1") = True
                End If

                If cf.field(13) = "0" Then
                    infosetimg(sheet, "장소지남력E0", "chkborder1") = True
                Else
                    infosetimg(sheet, "장소지남력E1", "chkborder1") = True
                End If

                ' The 기억회상 items A to C are fields 14 to 16.
                If cf.field(14) = "0" Then
                    infosetimg(sheet, "기억회상A0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억회상A1", "chkborder1") = True
                End If

                If cf.field(15) = "0" Then
                    infosetimg(sheet, "기억회상B0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억회상B1", "chkborder1") = True
                End If

                If cf.field(16) = "0" Then
                    infosetimg(sheet, "기억회상C0", "chkborder1") = True
                Else
                    infosetimg(sheet, "기억회상C1", "chkborder1") = True
                End If

                ' The 주의집중 items A to E are fields 17 to 21. The 언어 items follow at field 22.
                If cf.field(17) = "0" Then
                    infosetimg(sheet, "주의집중A0", "chkborder1") = True
                Else
                    infosetimg(sheet, "주의집중A1", "chkborder1") = True
                End If

                If cf.field(18) = "0" Then
                    infosetimg(sheet, "주의집중B0", "chkborder1") = True
                Else
                    infosetimg(sheet, "주의집중B1", "chkborder1") = True
                End If

                If cf.field(19) = "0" Then
                    infosetimg(sheet, "주의집중C0", "chkborder1") = True
                Else
                    infosetimg(sheet, "주의집중C1", "chkborder1") = True
                End If

                If cf.field(20) = "0" Then
                    infosetimg(sheet, "주의집중D0", "chkborder1") = True
                Else
                    infosetimg(sheet, "주의집중D1", "chkborder1") = True
                End If

                If cf.field(21) = "0" Then
                    infosetimg(sheet, "주의집중E0", "chkborder1") = True
                Else
                    infosetimg(sheet, "주의집중E1", "chkborder1") = True
                End If

                ' The multi-level items match exact text only. Unlike the pairs, an empty or
                ' out-of-range value leaves all of their boxes with chkborder0.
                Select Case cf.field(22)
                    Case "0"
                        infosetimg(sheet, "언어A0", "chkborder1") = True
                    Case "1"
                        infosetimg(sheet, "언어A1", "chkborder1") = True
                    Case "2"
                        infosetimg(sheet, "언어A2", "chkborder1") = True
                End Select

                ' 언어B at field 23 is a plain pair again. An empty field here marks 언어B1, while an
                ' empty 언어A or 언어C marks nothing.
                If cf.field(23) = "0" Then
                    infosetimg(sheet, "언어B0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어B1", "chkborder1") = True
                End If

                ' 언어C has four levels, "0" to "3", all matched as exact text.
                Select Case cf.field(24)
                    Case "0"
                        infosetimg(sheet, "언어C0", "chkborder1") = True
                    Case "1"
                        infosetimg(sheet, "언어C1", "chkborder1") = True
                    Case "2"
                        infosetimg(sheet, "언어C2", "chkborder1") = True
                    Case "3"
                        infosetimg(sheet, "언어C3", "chkborder1") = True
                End Select

                If cf.field(25) = "0" Then
                    infosetimg(sheet, "언어D0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어D1", "chkborder1") = True
                End If

                If cf.field(26) = "0" Then
                    infosetimg(sheet, "언어E0", "chkborder1") = True
                Else
                    infosetimg(sheet, "언어E1", "chkborder1") = True
                End If

                ' 그리기A at field 27 is the last field D2 reads.
                If cf.field(27) = "0" Then
                    infosetimg(sheet, "그리기A0", "chkborder1") = True
                Else
                    infosetimg(sheet, "그리기A1", "chkborder1") = True
                End If

            ' E1 reads only field(1). It draws the chk image pair and writes no text cell of its
            ' own.
            Case "E1"
                ' field(1) "1" to "7" marks one GDS box, and any other value leaves all seven
                ' unmarked. The separate Ifs can match only once, since each tests a different
                ' value.
                infosetimg(sheet, "GDS1", "chk0") = True
                infosetimg(sheet, "GDS2", "chk0") = True
                infosetimg(sheet, "GDS3", "chk0") = True
                infosetimg(sheet, "GDS4", "chk0") = True
                infosetimg(sheet, "GDS5", "chk0") = True
                infosetimg(sheet, "GDS6", "chk0") = True
                infosetimg(sheet, "GDS7", "chk0") = True

                ' The compare is on text, so "07" or "7 " marks no GDS box.
                If cf.field(1) = "1" Then
                    infosetimg(sheet, "GDS1", "chk1") = True
                End If
                If cf.field(1) = "2" Then
                    infosetimg(sheet, "GDS2", "chk1") = True
                End If
                If cf.field(1) = "3" Then
                    infosetimg(sheet, "GDS3", "chk1") = True
                End If
                If cf.field(1) = "4" Then
                    infosetimg(sheet, "GDS4", "chk1") = True
                End If
                If cf.field(1) = "5" Then
                    infosetimg(sheet, "GDS5", "chk1") = True
                End If
                If cf.field(1) = "6" Then
                    infosetimg(sheet, "GDS6", "chk1") = True
                End If
                If cf.field(1) = "7" Then
                    infosetimg(sheet, "GDS7", "chk1") = True
                End If

            Case "F1"
                ' F1 has six domains in fields 1 to 6: 기억력, 지남력, 판단력, 사회활동, 집안생활 and 위생. Each
                ' level box 0, 05, 1, 2, 3, 4 and 5 is drawn directly as chkW1 or chkW0, with no
                ' separate chkW0 pass first.
                If cf.field(1) = "0" Then
                    ' Each level box gets exactly one image write, chkW1 in the If branch or chkW0
                    ' in the Else. The seven Ifs can therefore run in any order without one
                    ' undoing another.
                    infosetimg(sheet, "기억력CDR0", "chkW1") = True
                Else
                    infosetimg(sheet, "기억력CDR0", "chkW0") = True
                End If
                ' The match is on text, so only "0.5" marks the CDR05 box. A value such as ".5" or
                ' "0.50" marks no level at all, yet the raw text is still printed as the score.
                If cf.field(1) = "0.5" Then
                    infosetimg(sheet, "기억력CDR05", "chkW1") = True
                Else
                    infosetimg(sheet, "기억력CDR05", "chkW0") = True
                End If
                ' Each domain has seven Ifs testing the seven level texts. Since the texts differ,
                ' at most one box per domain ends with chkW1.
                If cf.field(1) = "1" Then
                    infosetimg(sheet, "기억력CDR1", "chkW1") = True
                Else
                    infosetimg(sheet, "기억력CDR1", "chkW0") = True
                End If
                If cf.field(1) = "2" Then
                    infosetimg(sheet, "기억력CDR2", "chkW1") = True
                Else
                    infosetimg(sheet, "기억력CDR2", "chkW0") = True
                End If
                If cf.field(1) = "3" Then
                    infosetimg(sheet, "기억력CDR3", "chkW1") = True
                Else
                    infosetimg(sheet, "기억력CDR3", "chkW0") = True
                End If
                If cf.field(1) = "4" Then
                    infosetimg(sheet, "기억력CDR4", "chkW1") = True
                Else
                    infosetimg(sheet, "기억력CDR4", "chkW0") = True
                End If
                If cf.field(1) = "5" Then
                    infosetimg(sheet, "기억력CDR5", "chkW1") = True
                Else
                    infosetimg(sheet, "기억력CDR5", "chkW0") = True
                End If
                ' The score cell shows field(1) as stored; it is not derived from the marked box.
                ' The other five domains follow the same pattern.
                INFOSET(sheet, "기억력점수") = cf.field(1)

                ' 지남력 reads field(2) with the same seven levels and copies the raw text to 지남력점수.
                If cf.field(2) = "0" Then
                    infosetimg(sheet, "지남력CDR0", "chkW1") = True
                Else
                    infosetimg(sheet, "지남력CDR0", "chkW0") = True
                End If
                If cf.field(2) = "0.5" Then
                    infosetimg(sheet, "지남력CDR05", "chkW1") = True
                Else
                    infosetimg(sheet, "지남력CDR05", "chkW0") = True
                End If
                If cf.field(2) = "1" Then
                    infosetimg(sheet, "지남력CDR1", "chkW1") = True
                Else
                    infosetimg(sheet, "지남력CDR1", "chkW0") = True
                End If
                If cf.field(2) = "2" Then
                    infosetimg(sheet, "지남력CDR2", "chkW1") = True
                Else
                    infosetimg(sheet, "지남력CDR2", "chkW0") = True
                End If
                If cf.field(2) = "3" Then
                    infosetimg(sheet, "지남력CDR3", "chkW1") = True
                Else
                    infosetimg(sheet, "지남력CDR3", "chkW0") = True
                End If
                If cf.field(2) = "4" Then
                    infosetimg(sheet, "지남력CDR4", "chkW1") = True
                Else
                    infosetimg(sheet, "지남력CDR4", "chkW0") = True
                End If
                If cf.field(2) = "5" Then
                    infosetimg(sheet, "지남력CDR5", "chkW1") = True
                Else
                    infosetimg(sheet, "지남력CDR5", "chkW0") = True
                End If
                INFOSET(sheet, "지남력점수") = cf.field(2)

                ' 판단력 reads field(3), following the same pattern.
                If cf.field(3) = "0" Then
                    infosetimg(sheet, "판단력CDR0", "chkW1") = True
                Else
                    infosetimg(sheet, "판단력CDR0", "chkW0") = True
                End If
                If cf.field(3) = "0.5" Then
                    infosetimg(sheet, "판단력CDR05", "chkW1") = True
                Else
                    infosetimg(sheet, "판단력CDR05", "chkW0") = True
                End If
                If cf.field(3) = "1" Then
                    infosetimg(sheet, "판단력CDR1", "chkW1") = True
                Else
                    infosetimg(sheet, "판단력CDR1", "chkW0") = True
                End If
                If cf.field(3) = "2" Then
                    infosetimg(sheet, "판단력CDR2", "chkW1") = True
                Else
                    infosetimg(sheet, "판단력CDR2", "chkW0") = True
                End If
                If cf.field(3) = "3" Then
                    infosetimg(sheet, "판단력CDR3", "chkW1") = True
                Else
                    infosetimg(sheet, "판단력CDR3", "chkW0") = True
                End If
                If cf.field(3) = "4" Then
                    infosetimg(sheet, "판단력CDR4", "chkW1") = True
                Else
                    infosetimg(sheet, "판단력CDR4", "chkW0") = True
                End If
                If cf.field(3) = "5" Then
                    infosetimg(sheet, "판단력CDR5", "chkW1") = True
                Else
                    infosetimg(sheet, "판단력CDR5", "chkW0") = True
                End If
                INFOSET(sheet, "판단력점수") = cf.field(3)

                ' 사회활동 reads field(4). Only "0.5" marks its CDR05 box.
                If cf.field(4) = "0" Then
                    infosetimg(sheet, "사회활동CDR0", "chkW1") = True
                Else
                    infosetimg(sheet, "사회활동CDR0", "chkW0") = True
                End If
                If cf.field(4) = "0.5" Then
                    infosetimg(sheet, "사회활동CDR05", "chkW1") = True
                Else
                    infosetimg(sheet, "사회활동CDR05", "chkW0") = True
                End If
                If cf.field(4) = "1" Then
                    infosetimg(sheet, "사회활동CDR1", "chkW1") = True
                Else
                    infosetimg(sheet, "사회활동CDR1", "chkW0") = True
                End If
                If cf.field(4) = "2" Then
                    infosetimg(sheet, "사회활동CDR2", "chkW1") = True
                Else
                    infosetimg(sheet, "사회활동CDR2", "chkW0") = True
                End If
                If cf.field(4) = "3" Then
                    infosetimg(sheet, "사회활동CDR3", "chkW1") = True
                Else
                    infosetimg(sheet, "사회활동CDR3", "chkW0") = True
                End If
                If cf.field(4) = "4" Then
                    infosetimg(sheet, "사회활동CDR4", "chkW1") = True
                Else
                    infosetimg(sheet, "사회활동CDR4", "chkW0") = True
                End If
                If cf.field(4) = "5" Then
                    infosetimg(sheet, "사회활동CDR5", "chkW1") = True
                Else
                    infosetimg(sheet, "사회활동CDR5", "chkW0") = True
                End If
                INFOSET(sheet, "사회활동점수") = cf.field(4)

                ' 집안생활 reads field(5), following the same pattern.
                If cf.field(5) = "0" Then
                    infosetimg(sheet, "집안생활CDR0", "chkW1") = True
                Else
                    infosetimg(sheet, "집안생활CDR0", "chkW0") = True
                End If
                If cf.field(5) = "0.5" Then
                    infosetimg(sheet, "집안생활CDR05", "chkW1") = True
                Else
                    infosetimg(sheet, "집안생활CDR05", "chkW0") = True
                End If
                If cf.field(5) = "1" Then
                    infosetimg(sheet, "집안생활CDR1", "chkW1") = True
                Else
                    infosetimg(sheet, "집안생활CDR1", "chkW0") = True
                End If
                If cf.field(5) = "2" Then
                    infosetimg(sheet, "집안생활CDR2", "chkW1") = True
                Else
                    infosetimg(sheet, "집안생활CDR2", "chkW0") = True
                End If
                If cf.field(5) = "3" Then
                    infosetimg(sheet, "집안생활CDR3", "chkW1") = True
                Else
                    infosetimg(sheet, "집안생활CDR3", "chkW0") = True
                End If
                If cf.field(5) = "4" Then
                    infosetimg(sheet, "집안생활CDR4", "chkW1") = True
                Else
                    infosetimg(sheet, "집안생활CDR4", "chkW0") = True
                End If
                If cf.field(5) = "5" Then
                    infosetimg(sheet, "집안생활CDR5", "chkW1") = True
                Else
                    infosetimg(sheet, "집안생활CDR5", "chkW0") = True
                End If
                INFOSET(sheet, "집안생활점수") = cf.field(5)

                ' 위생 reads field(6), the last F1 domain.
                If cf.field(6) = "0" Then
                    infosetimg(sheet, "위생CDR0", "chkW1") = True
                Else
                    infosetimg(sheet, "위생CDR0", "chkW0") = True
                End If
                If cf.field(6) = "0.5" Then
                    infosetimg(sheet, "위생CDR05", "chkW1") = True
                Else
                    infosetimg(sheet, "위생CDR05", "chkW0") = True
                End If
                If cf.field(6) = "1" Then
                    infosetimg(sheet, "위생CDR1", "chkW1") = True
                Else
                    infosetimg(sheet, "위생CDR1", "chkW0") = True
                End If
                If cf.field(6) = "2" Then
                    infosetimg(sheet, "위생CDR2", "chkW1") = True
                Else
                    infosetimg(sheet, "위생CDR2", "chkW0") = True
                End If
                If cf.field(6) = "3" Then
                    infosetimg(sheet, "위생CDR3", "chkW1") = True
                Else
                    infosetimg(sheet, "위생CDR3", "chkW0") = True
                End If
                If cf.field(6) = "4" Then
                    infosetimg(sheet, "위생CDR4", "chkW1") = True
                Else
                    infosetimg(sheet, "위생CDR4", "chkW0") = True
                End If
                If cf.field(6) = "5" Then
                    infosetimg(sheet, "위생CDR5", "chkW1") = True
                Else
                    infosetimg(sheet, "위생CDR5", "chkW0") = True
                End If
                ' The six domain scores print separately. This case adds no sum, so 총점 shows only
                ' what the Score write before the Select put there.
                INFOSET(sheet, "위생점수") = cf.field(6)

                INFOSET(sheet, "평가자") = cf.InUser

            ' G1C reads fields 1 to 8 and turns codes into words for 폐렴구분 and the 중증도 cells. The
            ' oxygen value is the only field it copies as stored.
            Case "G1C"
                ' field(1) "0" or "1" picks the type text, including its leading and trailing
                ' spaces. Any other value leaves 폐렴구분 unwritten.
                Select Case cf.field(1)
                    Case "0"
                        INFOSET(sheet, "폐렴구분") = " 지역사회 획득 폐렴 "
                    Case "1"
                        INFOSET(sheet, "폐렴구분") = " 기타폐렴(병원 내 폐렴 등) "
                End Select
                ' The value is printed as stored.
                INFOSET(sheet, "산소포화도") = cf.field(2)

                ' Fields 3 to 8 fill 중증도1 to 중증도6 (index minus 2); for example, field(5) goes to
                ' 중증도3. "0", "1" and "2" print 경도, 중등도 and 중증. Any other value leaves that cell
                ' unwritten.
                For i As Integer = 3 To 8
                    ' String.Format builds the cell name from the loop index. i = 3 gives 중증도1 and
                    ' i = 8 gives 중증도6, the last cell.
                    Select Case cf.field(i)
                        Case "0"
                            INFOSET(sheet, String.Format("중증도{0}", i - 2)) = "경도"
                        Case "1"
                            INFOSET(sheet, String.Format("중증도{0}", i - 2)) = "중등도"
                        Case "2"
                            INFOSET(sheet, String.Format("중증도{0}", i - 2)) = "중증"
                    End Select
                Next

            ' G1A shares fields 1 and 2 with G1C; only fields 3 onward differ.
            Case "G1A"
                ' The field(1) texts and the 폐렴구분 strings match G1C exactly. A change to either
                ' list must be made in both cases.
                Select Case cf.field(1)
                    Case "0"
                        INFOSET(sheet, "폐렴구분") = " 지역사회 획득 폐렴 "
                    Case "1"
                        INFOSET(sheet, "폐렴구분") = " 기타폐렴(병원 내 폐렴 등) "
                End Select
                INFOSET(sheet, "산소포화도") = cf.field(2)

                ' Fields 3 to 7 fill 환자상태1 to 환자상태5 (index minus 2). Fields 8 to 12 fill 점수1 to
                ' 점수5 (index minus 7): field(8) goes to 점수1 and field(12) to 점수5. All values are
                ' copied as stored.
                For i As Integer = 3 To 12
                    ' The i < 8 test splits the ten fields into two runs of five. i = 7 is 환자상태5,
                    ' the last status cell, and i = 8 is 점수1.
                    If i < 8 Then
                        INFOSET(sheet, String.Format("환자상태{0}", i - 2)) = cf.field(i)
                    Else
                        ' Unlike the 중증도 cells in G1C, no value is translated here. A stored "2"
                        ' prints as 2.
                        INFOSET(sheet, String.Format("점수{0}", i - 7)) = cf.field(i)
                    End If
                Next
        End Select
    End Sub

End Class
