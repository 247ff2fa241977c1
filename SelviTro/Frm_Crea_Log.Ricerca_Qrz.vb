' Looks up the callsign typed in txt_Find_L, logging in first when X_Qrz_is_Online is false. It
' then shows X_QH_Str(1), shows the GEN_COD that TAB_OPE holds for that name, and locks the search
' inputs. Band and mode changes reset lbl_Avv_At's colours and call Assegna_Stringhe.
Imports System.Data
Imports System.Data.SqlServerCe
Partial Public Class Frm_Crea_Log
    Inherits System.Windows.Forms.Form


    Private Sub Btn_Qr_Click(sender As Object, e As EventArgs) Handles Btn_Qr.Click
        ' An empty search box does nothing.
        If txt_Find_L.TextLength < 1 Then
            Return
        Else
            X_Q_Url = X_Imp_Data(10)
            QRZ_Data = New DataSet("Q_Data")
            If X_Qrz_is_Online Then
                Legge_Call_Q(X_Log_Cer)
                Btn_Qr.BackColor = Color.Lime
            Else
                ' se off-line fa il login
                Login_Qrz()
                ' If the login leaves X_Qrz_is_Online false, nothing is looked up and the button
                ' keeps its colour.
                If Not X_Qrz_is_Online Then Return
                X_Qrz_Sc = X_Time_Code  ' Marca l' ora del login perchè poi HaLot lo usa per riottenere il token
                Btn_Qr.BackColor = Color.Lime
                Legge_Call_Q(X_Log_Cer)   ' se online mantiene la connessione
            End If
            Lbl_Log_Ope_H.Text = X_QH_Str(1)

            Dim X_Q_Cmd As String = "SELECT NOME,GEN_COD,LANG_VAL FROM TAB_OPE WHERE NOME LIKE @NOME "

            X_Cmd = New SqlCeCommand(X_Q_Cmd, X_Con_Dbg)
            X_Cmd.Parameters.AddWithValue("@NOME", X_QH_Str(1))
            If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
            Dim rdr = X_Cmd.ExecuteReader()
            ' When several rows match, the label keeps the GEN_COD of the last row read.
            While rdr.Read()

                Lbl_Gen_Lh.Text = rdr.Item("GEN_COD").ToString

            End While
            rdr.Close()
            X_Cmd.Dispose()

            ' The labels are filled before this check, so they show even when X_Err_Qrz is set;
            ' only the lock-down below is skipped.
            If X_Err_Qrz Then Return

            X_Regis_Call = True
            Cmb_Tip_Clh.Enabled = True
            btn_Find_L.Enabled = False   '   Disabilita la ricerca on-line
            txt_Find_L.Enabled = False   '   Disabilita le zone di input
            btn_Crea.Focus()
        End If
    End Sub


    Private Sub cmb_Band_Hu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Band_Hu.SelectedIndexChanged
        lbl_Avv_At.BackColor = Color.White
        lbl_Avv_At.ForeColor = Color.Blue
        Assegna_Stringhe()
    End Sub

    Private Sub cmb_Mod_Hu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Mod_Hu.SelectedIndexChanged
        lbl_Avv_At.BackColor = Color.White
        lbl_Avv_At.ForeColor = Color.Blue
        Assegna_Stringhe()
    End Sub
End Class
