' Drives the enable, clear and keyboard rules of a checkbox-and-textbox user control, and loads
' some of its captions from a lookup table. On load it sets the cursor through the spread helper,
' then reads up to ten caption texts and writes them onto the two groups of sub-option checkboxes
' under chkNSYuhyung01 and chkNSYuhyung04. CheckedChanged handlers link a controlling checkbox to
' the text box or sub-checkboxes it governs: they enable the dependents when it is checked and
' clear them when it is unchecked. The chkbdInjury01 box is kept exclusive with boxes 02 to 08.
' KeyDown handlers turn Enter into a move to the next field, and KeyPress handlers limit weight
' and height input.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Data
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread

Partial Public Class AssessmentForm
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Load handler: the cursor setup runs first, then the database-driven captions, so the helper
    ''' is called even when A2ChangeLoad exits early.
    ''' </summary>
    Private Sub frmA2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modComSpread.SpreadSetCursor(Me, True)
        A2ChangeLoad()
    End Sub
    ''' <summary>
    ''' Maps rows to captions by position: after sorting by bl_code, rows 1–5 go to
    ''' chkNSYuhyung01_A..E and rows 6–10 go to chkNSYuhyung04_A..E, so reordering codes in the
    ''' table reorders the captions.
    ''' </summary>
    Private Sub A2ChangeLoad()
        Dim SQL As String
        Dim oDS As DataTable
        ' New String(9) makes ten slots, indices 0 to 9, one per target checkbox. Slots no row
        ' fills stay Nothing, and VB's string comparison treats Nothing = "" as True. For example,
        ' with 7 rows, slots 7–9 stay Nothing and chkNSYuhyung04_C..E keep their designer
        ' captions.
        Dim strBase() As String = New String(9) {}
        ' intI starts at 0 by default and is the next slot to fill. The query must return at most
        ' ten rows, since an eleventh would index strBase(10) and throw.
        Dim intI As Integer

        ' The ORDER BY is what fixes the slot-to-checkbox mapping; without it the row order, and
        ' therefore the captions, would not be guaranteed.
        SQL = " SELECT bl_etc1 FROM baselist WHERE bl_myung = 'A2' ORDER BY bl_code "
        oDS = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' With no rows, every checkbox keeps its designer caption.
        If oDS.Rows.Count = 0 Then Exit Sub

        For Each oDR As DataRow In oDS.Rows
            ' The field value is converted implicitly to String; a DBNull in bl_etc1 cannot be
            ' converted this way and would throw InvalidCastException.
            strBase(intI) = oDR("bl_etc1")
            intI += 1
        Next

        ' An empty or missing slot keeps the existing caption rather than blanking it. For
        ' example, if slot 0 holds "", chkNSYuhyung01_A shows its designer text.
        chkNSYuhyung01_A.Text = If(strBase(0) = "", chkNSYuhyung01_A.Text, strBase(0))		'A2
        chkNSYuhyung01_B.Text = If(strBase(1) = "", chkNSYuhyung01_B.Text, strBase(1))		'A2
        chkNSYuhyung01_C.Text = If(strBase(2) = "", chkNSYuhyung01_C.Text, strBase(2))		'A2
        chkNSYuhyung01_D.Text = If(strBase(3) = "", chkNSYuhyung01_D.Text, strBase(3))		'A2
        chkNSYuhyung01_E.Text = If(strBase(4) = "", chkNSYuhyung01_E.Text, strBase(4))		'A2

        ' Slots 5 to 9 feed the second group, so the first five rows always belong to the
        ' chkNSYuhyung01 group.
        chkNSYuhyung04_A.Text = If(strBase(5) = "", chkNSYuhyung04_A.Text, strBase(5))		'A2
        chkNSYuhyung04_B.Text = If(strBase(6) = "", chkNSYuhyung04_B.Text, strBase(6))		'A2
        chkNSYuhyung04_C.Text = If(strBase(7) = "", chkNSYuhyung04_C.Text, strBase(7))		'A2
        chkNSYuhyung04_D.Text = If(strBase(8) = "", chkNSYuhyung04_D.Text, strBase(8))		'A2
        chkNSYuhyung04_E.Text = If(strBase(9) = "", chkNSYuhyung04_E.Text, strBase(9))		'A2 

    End Sub
    ''' <summary>
    ''' Shared by both chkBojo boxes and driven by their current states, not by the sender. Checking
    ''' 01 disables and empties txtBojo, and checking 02 enables it. If both are checked, the 02
    ''' branch runs last, so txtBojo ends enabled but emptied. If neither is checked, txtBojo keeps
    ''' its last state.
    ''' </summary>
    Private Sub chkBojo02_CheckedChanged(sender As Object, e As EventArgs) Handles chkBojo01.CheckedChanged,
                                                                                  chkBojo02.CheckedChanged
        If chkBojo01.Checked Then
            txtBojo.Enabled = False
            txtBojo.Text = ""
        End If
        If chkBojo02.Checked Then
            txtBojo.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The sub-boxes are unchecked before they are disabled, so a disabled chkDanger01_A..C never
    ''' keeps a checked value.
    ''' </summary>
    Private Sub chkDanger01_CheckedChanged(sender As Object, e As EventArgs) Handles chkDanger01.CheckedChanged
        If chkDanger01.Checked Then
            chkDanger01_A.Enabled = True
            chkDanger01_B.Enabled = True
            chkDanger01_C.Enabled = True
        Else
            chkDanger01_A.Checked = False
            chkDanger01_B.Checked = False
            chkDanger01_C.Checked = False
            chkDanger01_A.Enabled = False
            chkDanger01_B.Enabled = False
            chkDanger01_C.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same rule as the chkBojo pair: chkNsScore01 disables and empties txtNsScore, and
    ''' chkNsScore02 enables it. If both are checked, the text box ends enabled and empty.
    ''' </summary>
    Private Sub chkNsScore02_CheckedChanged(sender As Object, e As EventArgs) Handles chkNsScore01.CheckedChanged,
                                                                                     chkNsScore02.CheckedChanged
        If chkNsScore01.Checked Then
            txtNsScore.Enabled = False
            txtNsScore.Text = ""
        End If
        If chkNsScore02.Checked Then
            txtNsScore.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' txtNSplace is editable only while chkNSplace08 is checked. Unchecking it also erases any
    ''' text typed there.
    ''' </summary>
    Private Sub chkNSplace08_CheckedChanged(sender As Object, e As EventArgs) Handles chkNSplace08.CheckedChanged
        If chkNSplace08.Checked Then
            txtNSplace.Enabled = True
        Else
            txtNSplace.Enabled = False
            txtNSplace.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' txtNSYuhyung follows chkNSYuhyung05: enabled while checked, disabled and emptied when
    ''' unchecked.
    ''' </summary>
    Private Sub chkNSYuhyung05_CheckedChanged(sender As Object, e As EventArgs) Handles chkNSYuhyung05.CheckedChanged
        If chkNSYuhyung05.Checked Then
            txtNSYuhyung.Enabled = True
        Else
            txtNSYuhyung.Enabled = False
            txtNSYuhyung.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Gates the five sub-option boxes whose captions A2ChangeLoad may have replaced. Unchecking
    ''' the parent both disables and unchecks all five.
    ''' </summary>
    Private Sub chkNSYuhyung01_CheckedChanged(sender As Object, e As EventArgs) Handles chkNSYuhyung01.CheckedChanged
        If chkNSYuhyung01.Checked Then
            chkNSYuhyung01_A.Enabled = True
            chkNSYuhyung01_B.Enabled = True
            chkNSYuhyung01_C.Enabled = True
            chkNSYuhyung01_D.Enabled = True
            chkNSYuhyung01_E.Enabled = True
        Else
            chkNSYuhyung01_A.Enabled = False
            chkNSYuhyung01_B.Enabled = False
            chkNSYuhyung01_C.Enabled = False
            chkNSYuhyung01_D.Enabled = False
            chkNSYuhyung01_E.Enabled = False
            chkNSYuhyung01_A.Checked = False
            chkNSYuhyung01_B.Checked = False
            chkNSYuhyung01_C.Checked = False
            chkNSYuhyung01_D.Checked = False
            chkNSYuhyung01_E.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the chkNSYuhyung01 handler for the second group of five sub-options.
    ''' </summary>
    Private Sub chkNSYuhyung04_CheckedChanged(sender As Object, e As EventArgs) Handles chkNSYuhyung04.CheckedChanged
        If chkNSYuhyung04.Checked Then
            chkNSYuhyung04_A.Enabled = True
            chkNSYuhyung04_B.Enabled = True
            chkNSYuhyung04_C.Enabled = True
            chkNSYuhyung04_D.Enabled = True
            chkNSYuhyung04_E.Enabled = True
        Else
            chkNSYuhyung04_A.Enabled = False
            chkNSYuhyung04_B.Enabled = False
            chkNSYuhyung04_C.Enabled = False
            chkNSYuhyung04_D.Enabled = False
            chkNSYuhyung04_E.Enabled = False
            chkNSYuhyung04_A.Checked = False
            chkNSYuhyung04_B.Checked = False
            chkNSYuhyung04_C.Checked = False
            chkNSYuhyung04_D.Checked = False
            chkNSYuhyung04_E.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' txtNaksangjj follows chkNaksangjj04 in the same enable-or-clear way.
    ''' </summary>
    Private Sub chkNaksangjj04_CheckedChanged(sender As Object, e As EventArgs) Handles chkNaksangjj04.CheckedChanged
        If chkNaksangjj04.Checked Then
            txtNaksangjj.Enabled = True
        Else
            txtNaksangjj.Enabled = False
            txtNaksangjj.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Checking chkbdInjury01 unchecks boxes 02 to 08. Each actual change fires the chkbdInjury02
    ''' handler, which re-asserts 01 once all are clear. Unchecking 08 here also fires its own
    ''' handler, which empties txtbdInjury.
    ''' </summary>
    Private Sub chkbdInjury01_CheckedChanged(sender As Object, e As EventArgs) Handles chkbdInjury01.CheckedChanged
        If chkbdInjury01.Checked Then
            chkbdInjury02.Checked = False
            chkbdInjury03.Checked = False
            chkbdInjury04.Checked = False
            chkbdInjury05.Checked = False
            chkbdInjury06.Checked = False
            chkbdInjury07.Checked = False
            chkbdInjury08.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' txtbdInjury is enabled only while chkbdInjury08 is checked, and it is emptied when that box
    ''' is cleared, including when chkbdInjury01 clears it.
    ''' </summary>
    Private Sub chkbdInjury08_CheckedChanged(sender As Object, e As EventArgs) Handles chkbdInjury08.CheckedChanged
        If chkbdInjury08.Checked Then
            txtbdInjury.Enabled = True
        Else
            txtbdInjury.Enabled = False
            txtbdInjury.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' txtTreatment follows chkTreatment06: enabled while checked, disabled and emptied otherwise.
    ''' </summary>
    Private Sub chkTreatment06_CheckedChanged(sender As Object, e As EventArgs) Handles chkTreatment06.CheckedChanged
        If chkTreatment06.Checked Then
            txtTreatment.Enabled = True
        Else
            txtTreatment.Enabled = False
            txtTreatment.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Shared Enter handler for controls whose next field is simply the next one in tab order.
    ''' </summary>
    Private Sub txtWeight_KeyDown(sender As Object, e As KeyEventArgs) Handles txtWeight.KeyDown,
                                                                               txtHeight.KeyDown,
                                                                               chkTreatment01.KeyDown,
                                                                               chkTreatment02.KeyDown,
                                                                               chkTreatment03.KeyDown,
                                                                               chkTreatment04.KeyDown,
                                                                               chkTreatment05.KeyDown,
                                                                               chkTreatment06.KeyDown,
                                                                               txtTreatment.KeyDown,
                                                                               chkbdInjury01.KeyDown,
                                                                               chkbdInjury02.KeyDown,
                                                                               chkbdInjury03.KeyDown,
                                                                               chkbdInjury04.KeyDown,
                                                                               chkbdInjury05.KeyDown,
                                                                               chkbdInjury06.KeyDown,
                                                                               chkbdInjury07.KeyDown,
                                                                               chkbdInjury08.KeyDown,
                                                                               chkNSYuhyung01_A.KeyDown,
                                                                               chkNSYuhyung01_B.KeyDown,
                                                                               chkNSYuhyung01_C.KeyDown,
                                                                               chkNSYuhyung01_D.KeyDown,
                                                                               chkNSYuhyung01_E.KeyDown,
                                                                               chkNSYuhyung04_A.KeyDown,
                                                                               chkNSYuhyung04_B.KeyDown,
                                                                               chkNSYuhyung04_C.KeyDown,
                                                                               chkNSYuhyung04_D.KeyDown,
                                                                               chkNSYuhyung04_E.KeyDown,
                                                                               chkGanhojj01.KeyDown,
                                                                               chkGanhojj02.KeyDown,
                                                                               chkGanhojj03.KeyDown,
                                                                               chkThreat01.KeyDown,
                                                                               chkThreat02.KeyDown,
                                                                               chkThreat03.KeyDown,
                                                                               chkThreat04.KeyDown,
                                                                               chkThreat05.KeyDown,
                                                                               txtThreat.KeyDown,
                                                                               chkDanger01_A.KeyDown,
                                                                               chkDanger01_B.KeyDown,
                                                                               chkDanger01_C.KeyDown,
                                                                               chkDanger01.KeyDown,
                                                                               chkDanger02.KeyDown,
                                                                               chkDanger03.KeyDown,
                                                                               chkDanger04.KeyDown,
                                                                               chkDanger05.KeyDown,
                                                                               chkDanger06.KeyDown,
                                                                               chkDanger07.KeyDown,
                                                                               chkDanger08.KeyDown,
                                                                               chkDanger09.KeyDown,
                                                                               chkDanger10.KeyDown,
                                                                               chkDanger11.KeyDown,
                                                                               chkDanger12.KeyDown,
                                                                               chkDanger13.KeyDown,
                                                                               chkDanger14.KeyDown
        ' SendKeys queues a Tab keystroke, so focus moves by the form's TabIndex order; changing
        ' that order changes where Enter leads from these controls.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{tab}")
        End If
    End Sub
    ''' <summary>
    ''' Enter on any chkConsc box jumps straight to chkActivity01, skipping the rest of its own
    ''' group instead of tabbing through it.
    ''' </summary>
    Private Sub chkConsc01_KeyDown(sender As Object, e As KeyEventArgs) Handles chkConsc01.KeyDown,
                                                                                chkConsc02.KeyDown,
                                                                                chkConsc03.KeyDown,
                                                                                chkConsc04.KeyDown,
                                                                                chkConsc05.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkActivity01.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter anywhere in the chkActivity group jumps to chkBojo01.
    ''' </summary>
    Private Sub chkActivity01_KeyDown(sender As Object, e As KeyEventArgs) Handles chkActivity01.KeyDown,
                                                                                  chkActivity02.KeyDown,
                                                                                  chkActivity03.KeyDown,
                                                                                  chkActivity04.KeyDown,
                                                                                  chkActivity05.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkBojo01.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter on chkBojo01 or in txtBojo leaves the group for chkDanger01. chkBojo02 instead goes to
    ''' txtBojo, as handled below.
    ''' </summary>
    Private Sub chkBojo01_KeyDown(sender As Object, e As KeyEventArgs) Handles chkBojo01.KeyDown, txtBojo.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkDanger01.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter on chkBojo02 moves into txtBojo, which is enabled only while chkBojo02 is checked.
    ''' Focus() on a disabled control does not move focus, so the cursor stays put when 02 is
    ''' unchecked.
    ''' </summary>
    Private Sub chkBojo02_KeyDown(sender As Object, e As KeyEventArgs) Handles chkBojo02.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBojo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter on chkNsScore01 or in txtNsScore moves on to chkNSplace01, bypassing chkNsScore02.
    ''' </summary>
    Private Sub chkNsScore01_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNsScore01.KeyDown, txtNsScore.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkNSplace01.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Moves into txtNsScore, which accepts focus only while chkNsScore02 has it enabled.
    ''' </summary>
    Private Sub chkNsScore02_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNsScore02.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNsScore.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter on place options 01 to 07 or in txtNSplace jumps to chkNSYuhyung01. Only chkNSplace08
    ''' routes into the text box.
    ''' </summary>
    Private Sub chkNSplace01_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNSplace01.KeyDown,
                                                                                  chkNSplace02.KeyDown,
                                                                                  chkNSplace03.KeyDown,
                                                                                  chkNSplace04.KeyDown,
                                                                                  chkNSplace05.KeyDown,
                                                                                  chkNSplace06.KeyDown,
                                                                                  chkNSplace07.KeyDown,
                                                                                  txtNSplace.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkNSYuhyung01.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Targets txtNSplace, which is enabled only while chkNSplace08 is checked.
    ''' </summary>
    Private Sub chkNSplace08_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNSplace08.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNSplace.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to the first sub-option. That box is enabled only while chkNSYuhyung01 is
    ''' checked, so otherwise focus does not move. From A to E, Enter then follows tab order through
    ''' the shared handler.
    ''' </summary>
    Private Sub chkNSYuhyung01_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNSYuhyung01.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkNSYuhyung01_A.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter on chkNSYuhyung02, chkNSYuhyung03 or in txtNSYuhyung jumps to chkGanhojj01.
    ''' </summary>
    Private Sub chkNSYuhyung02_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNSYuhyung02.KeyDown,
                                                                                    chkNSYuhyung03.KeyDown,
                                                                                    txtNSYuhyung.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkGanhojj01.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Routes into txtNSYuhyung, which is enabled only while chkNSYuhyung05 is checked.
    ''' </summary>
    Private Sub chkNSYuhyung05_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNSYuhyung05.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNSYuhyung.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter on chkNaksangjj01 to 03 or in txtNaksangjj jumps to chkNsResult01.
    ''' </summary>
    Private Sub chkNaksangjj01_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNaksangjj01.KeyDown,
                                                                                    chkNaksangjj02.KeyDown,
                                                                                    chkNaksangjj03.KeyDown,
                                                                                    txtNaksangjj.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkNsResult01.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Targets txtNaksangjj, which chkNaksangjj04 enables only while it is checked.
    ''' </summary>
    Private Sub chkNaksangjj04_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNaksangjj04.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNaksangjj.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter on any chkNsResult box jumps to chkbdInjury01, the first control of the injury group.
    ''' </summary>
    Private Sub chkNsResult01_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNsResult01.KeyDown,
                                                                                  chkNsResult02.KeyDown,
                                                                                  chkNsResult03.KeyDown,
                                                                                  chkNsResult04.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkbdInjury01.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Keeps chkbdInjury01 as the fallback choice: any checked box among 02 to 08 clears it, and
    ''' clearing the last of them re-checks it. For example, checking 05 unchecks 01, and unchecking
    ''' 05 with the others clear checks 01 again. Setting 01 to a value it already has raises no
    ''' event, so the two handlers do not loop.
    ''' </summary>
    Private Sub chkbdInjury02_CheckedChanged(sender As Object, e As EventArgs) Handles chkbdInjury02.CheckedChanged,
                                                                                       chkbdInjury03.CheckedChanged,
                                                                                       chkbdInjury04.CheckedChanged,
                                                                                       chkbdInjury05.CheckedChanged,
                                                                                       chkbdInjury06.CheckedChanged,
                                                                                       chkbdInjury07.CheckedChanged,
                                                                                       chkbdInjury08.CheckedChanged
        If chkbdInjury02.Checked Or chkbdInjury03.Checked Or chkbdInjury04.Checked Or chkbdInjury05.Checked Or chkbdInjury06.Checked Or chkbdInjury07.Checked Or chkbdInjury08.Checked Then
            chkbdInjury01.Checked = False
        Else
            chkbdInjury01.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' Lets through Backspace and only the characters strictly between '-' and ':', which are '.',
    ''' '/' and the digits 0 to 9. For example, 'a' or '-' is marked Handled and not entered. Pasted
    ''' text does not pass through this check.
    ''' </summary>
    Private Sub txtWeight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtWeight.KeyPress
        If Not ((e.KeyChar = Convert.ToChar(Windows.Forms.Keys.Back)) Or (e.KeyChar > "-"c And e.KeyChar < ":"c)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same character filter as txtWeight, applied to txtHeight.
    ''' </summary>
    Private Sub txtHeight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtHeight.KeyPress
        If Not ((e.KeyChar = Convert.ToChar(Windows.Forms.Keys.Back)) Or (e.KeyChar > "-"c And e.KeyChar < ":"c)) Then
            e.Handled = True
        End If
    End Sub
End Class
