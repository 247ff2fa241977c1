' Keeps a set of field checkboxes and the shared X_Adi_Camp flag array in step: each checkbox
' handler writes its own state into the array slot with the same number, and Chb_All switches the
' whole set at once. Some boxes depend on others. Checking 15, 17 or 18 also checks 04, and
' checking 16 also checks 24. Boxes 14, 15 and 16 exclude one another. Because setting Checked
' from code raises CheckedChanged again, one click can cascade through several handlers before the
' array settles. The two buttons leave the selection panel or reset the export controls, and
' neither reads the array.
Partial Public Class Frm_Exp_Log
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves the field-selection panel by showing Pan_Adi_C and the progress bar again, and also
    ''' turns off X_Adi_Cust and clears the selection.
    ''' </summary>
    Private Sub Btn_Esc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Esc.Click
        ' The clear branch of Chb_All_CheckedChanged runs only if Chb_All was checked before this
        ' line, because CheckedChanged fires only on a real change. If it was already unchecked,
        ' the individual boxes and X_Adi_Camp keep their current values.
        Chb_All.Checked = False
        X_Adi_Cust = False
        Pan_Adi_C.Visible = True
        Pan_Sel_Adi.Visible = False
        Pgb_Stato.Visible = True
    End Sub

    ''' <summary>
    ''' Selecting and clearing are not symmetric. The checked branch leaves boxes 15 to 18 out,
    ''' while the unchecked branch clears all 27 boxes plus the array.
    ''' </summary>
    Private Sub Chb_All_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_All.CheckedChanged
        If Chb_All.Checked = True Then
            ' Each assignment fires that box's handler, which writes the matching X_Adi_Camp slot.
            ' Checking Chb_14 here also unchecks 15 and 16 through Chb_14's handler, so 15 and 16
            ' end up cleared. Boxes 17 and 18 keep whatever state they had.
            Chb_01.Checked = True
            Chb_02.Checked = True
            Chb_03.Checked = True
            Chb_04.Checked = True
            Chb_05.Checked = True
            Chb_06.Checked = True
            Chb_07.Checked = True
            Chb_08.Checked = True
            Chb_09.Checked = True
            Chb_10.Checked = True
            Chb_11.Checked = True
            Chb_12.Checked = True
            Chb_13.Checked = True
            Chb_14.Checked = True
            Chb_19.Checked = True
            Chb_20.Checked = True
            Chb_21.Checked = True
            Chb_22.Checked = True
            Chb_23.Checked = True
            Chb_24.Checked = True
            Chb_25.Checked = True
            Chb_26.Checked = True
            chb_27.Checked = True
        Else
            ' The loop clears slots 0 to 26 directly. Slot 27 is cleared only when chb_27's
            ' handler runs, and it runs only if chb_27 changes from checked to unchecked below.
            Dim Qu As Integer
            For Qu = 0 To 26
                X_Adi_Camp(Qu) = False
            Next
            ' X_Adi_Cust is cleared on every full deselect, the same as in Btn_Esc_Click.
            X_Adi_Cust = False
            Chb_01.Checked = False
            Chb_02.Checked = False
            Chb_03.Checked = False
            Chb_04.Checked = False
            Chb_05.Checked = False
            Chb_06.Checked = False
            Chb_07.Checked = False
            Chb_08.Checked = False
            Chb_09.Checked = False
            Chb_10.Checked = False
            Chb_11.Checked = False
            Chb_12.Checked = False
            Chb_13.Checked = False
            Chb_14.Checked = False
            Chb_15.Checked = False
            Chb_16.Checked = False
            Chb_17.Checked = False
            Chb_18.Checked = False
            Chb_19.Checked = False
            Chb_20.Checked = False
            Chb_21.Checked = False
            Chb_22.Checked = False
            Chb_23.Checked = False
            Chb_24.Checked = False
            Chb_25.Checked = False
            Chb_26.Checked = False
            chb_27.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' The handlers from here to chb_27 share one pattern: box n sets X_Adi_Camp(n) to its Checked
    ''' value. The array index matches the number in the control name, so renumbering a box means
    ''' changing its index as well.
    ''' </summary>
    Private Sub Chb_01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_01.CheckedChanged
        If Chb_01.Checked = True Then
            X_Adi_Camp(1) = True
        Else
            X_Adi_Camp(1) = False
        End If
    End Sub

    Private Sub Chb_02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_02.CheckedChanged
        If Chb_02.Checked = True Then
            X_Adi_Camp(2) = True
        Else
            X_Adi_Camp(2) = False
        End If
    End Sub

    Private Sub Chb_03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_03.CheckedChanged
        If Chb_03.Checked = True Then
            X_Adi_Camp(3) = True
        Else
            X_Adi_Camp(3) = False
        End If
    End Sub

    Private Sub Chb_04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_04.CheckedChanged
        If Chb_04.Checked = True Then
            X_Adi_Camp(4) = True

        Else
            X_Adi_Camp(4) = False
        End If
    End Sub

    Private Sub Chb_05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_05.CheckedChanged
        If Chb_05.Checked = True Then
            X_Adi_Camp(5) = True
        Else
            X_Adi_Camp(5) = False
        End If
    End Sub

    Private Sub Chb_06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_06.CheckedChanged
        If Chb_06.Checked = True Then
            X_Adi_Camp(6) = True
        Else
            X_Adi_Camp(6) = False
        End If
    End Sub

    Private Sub Chb_07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_07.CheckedChanged
        If Chb_07.Checked = True Then
            X_Adi_Camp(7) = True
        Else
            X_Adi_Camp(7) = False
        End If
    End Sub

    Private Sub Chb_08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_08.CheckedChanged
        If Chb_08.Checked = True Then
            X_Adi_Camp(8) = True
        Else
            X_Adi_Camp(8) = False
        End If
    End Sub

    Private Sub Chb_09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_09.CheckedChanged
        If Chb_09.Checked = True Then
            X_Adi_Camp(9) = True
        Else
            X_Adi_Camp(9) = False
        End If
    End Sub

    Private Sub Chb_10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_10.CheckedChanged
        If Chb_10.Checked = True Then
            X_Adi_Camp(10) = True
        Else
            X_Adi_Camp(10) = False
        End If
    End Sub

    Private Sub Chb_11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_11.CheckedChanged
        If Chb_11.Checked = True Then
            X_Adi_Camp(11) = True
        Else
            X_Adi_Camp(11) = False
        End If
    End Sub

    Private Sub Chb_12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_12.CheckedChanged
        If Chb_12.Checked = True Then
            X_Adi_Camp(12) = True
        Else
            X_Adi_Camp(12) = False
        End If
    End Sub

    Private Sub Chb_13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_13.CheckedChanged
        If Chb_13.Checked = True Then
            X_Adi_Camp(13) = True
        Else
            X_Adi_Camp(13) = False
        End If
    End Sub

    ''' <summary>
    ''' Boxes 14, 15 and 16 exclude one another. Checking one unchecks the other two, and their
    ''' handlers then clear slots 15 and 16, so at most one of these slots stays True.
    ''' </summary>
    Private Sub Chb_14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_14.CheckedChanged
        If Chb_14.Checked = True Then
            X_Adi_Camp(14) = True
            Chb_15.Checked = False
            Chb_16.Checked = False
        Else
            X_Adi_Camp(14) = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing 15 also forces 04 on. Unchecking 15 later leaves 04 checked, because the dependency
    ''' only works in one direction.
    ''' </summary>
    Private Sub Chb_15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_15.CheckedChanged
        If Chb_15.Checked = True Then
            X_Adi_Camp(15) = True
            ' Example: box 14 is checked and the user checks 15. Slot 15 becomes True, and box 04
            ' turns on, which sets slot 4 to True. Box 14 turns off, which sets slot 14 to False.
            ' Box 16 was already unchecked, so no event fires and slot 16 stays False.
            Chb_04.Checked = True
            Chb_14.Checked = False
            Chb_16.Checked = False
        Else
            X_Adi_Camp(15) = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing 16 forces 24 on rather than 04, and it clears 15 and 14 to keep the three-way
    ''' exclusion.
    ''' </summary>
    Private Sub Chb_16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_16.CheckedChanged
        If Chb_16.Checked = True Then
            X_Adi_Camp(16) = True
            ' If Chb_24 is already checked, setting it again raises no event. Slot 24 is already
            ' True in that case, so nothing changes.
            Chb_24.Checked = True
            Chb_15.Checked = False
            Chb_14.Checked = False
        Else
            X_Adi_Camp(16) = False

        End If

    End Sub

    ''' <summary>
    ''' Like 15, box 17 pulls in 04 but does not take part in the 14–16 exclusion, so it can be
    ''' combined with any of them.
    ''' </summary>
    Private Sub Chb_17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_17.CheckedChanged
        If Chb_17.Checked = True Then
            X_Adi_Camp(17) = True
            Chb_04.Checked = True
        Else
            X_Adi_Camp(17) = False
        End If
    End Sub

    ''' <summary>
    ''' Box 18 behaves like 17: checking it forces 04 on, and unchecking it leaves 04 as it is.
    ''' </summary>
    Private Sub Chb_18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_18.CheckedChanged
        If Chb_18.Checked = True Then
            X_Adi_Camp(18) = True
            Chb_04.Checked = True
        Else
            X_Adi_Camp(18) = False
        End If
    End Sub

    Private Sub Chb_19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_19.CheckedChanged
        If Chb_19.Checked = True Then
            X_Adi_Camp(19) = True
        Else
            X_Adi_Camp(19) = False
        End If
    End Sub

    Private Sub Chb_20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_20.CheckedChanged
        If Chb_20.Checked = True Then
            X_Adi_Camp(20) = True
        Else
            X_Adi_Camp(20) = False
        End If
    End Sub

    Private Sub Chb_21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_21.CheckedChanged
        If Chb_21.Checked = True Then
            X_Adi_Camp(21) = True
        Else
            X_Adi_Camp(21) = False
        End If
    End Sub

    Private Sub Chb_22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_22.CheckedChanged
        If Chb_22.Checked = True Then
            X_Adi_Camp(22) = True
        Else
            X_Adi_Camp(22) = False
        End If
    End Sub

    Private Sub Chb_23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_23.CheckedChanged
        If Chb_23.Checked = True Then
            X_Adi_Camp(23) = True
        Else
            X_Adi_Camp(23) = False
        End If
    End Sub

    Private Sub Chb_24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_24.CheckedChanged
        If Chb_24.Checked = True Then
            X_Adi_Camp(24) = True
        Else
            X_Adi_Camp(24) = False
        End If
    End Sub

    Private Sub Chb_25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_25.CheckedChanged
        If Chb_25.Checked = True Then
            X_Adi_Camp(25) = True
        Else
            X_Adi_Camp(25) = False
        End If
    End Sub

    Private Sub Chb_26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_26.CheckedChanged
        If Chb_26.Checked = True Then
            X_Adi_Camp(26) = True
        Else
            X_Adi_Camp(26) = False
        End If
    End Sub

    ''' <summary>
    ''' This control is named with a lowercase prefix, unlike the others. Its Handles clause and the
    ''' reference in Chb_All_CheckedChanged must use the same spelling.
    ''' </summary>
    Private Sub chb_27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_27.CheckedChanged
        If chb_27.Checked = True Then
            X_Adi_Camp(27) = True
        Else
            X_Adi_Camp(27) = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the export controls to their idle state. It selects Rdb_Azz, re-enables the three
    ''' buttons and Pan_Scl, and rewinds the progress bar.
    ''' </summary>
    Private Sub Btn_Esci_Cab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Esci_Cab.Click
        Rdb_Azz.Checked = True
        btn_Exp.Enabled = True
        btn_fine.Enabled = True
        btn_Perc.Enabled = True
        ' Setting Value to 0 clears any progress shown from an earlier run before the next export
        ' starts.
        Pgb_Stato.Value = 0
        Pan_Scl.Enabled = True
    End Sub
End Class
