Imports Xunit

''' <summary>
''' The texts of the windows come from the resources, String(N + X_Lang_Value): the Lingua
''' menu switches them between the five languages.
''' </summary>
Public Class Risorse_Test

    <Fact>
    Public Sub Lingua_Inglese_Cambia_I_Testi_Della_Finestra_Principale()
        Prova_Db.Nuovo_Db()
        X_Lang_Value = 0
        Dim X_Frm As New Frm_Main
        Try
            X_Frm.Mst_Eng.PerformClick()
            Assert.Equal(1000, X_Lang_Value)
            Assert.Equal("Open Log", X_Frm.Mst_Log.Text)
            Assert.Equal("Exit", X_Frm.Btn_Exit.Text)
            X_Frm.Mst_Ita.PerformClick()
            Assert.Equal("Apri Log", X_Frm.Btn_Apri.Text)
            Assert.Equal("Lingua", X_Frm.Lingua_men_St.Text)
        Finally
            X_Lang_Value = 0
            X_Frm.Dispose()
        End Try
    End Sub
End Class
