Imports Xunit

''' <summary>
''' The databases the build makes from Db\*.sql: the program's start reads settings, preferences
''' and update levels from them, and turns the award year, minimum points and language into
''' numbers.
''' </summary>
Public Class Db_Test

    <Fact>
    Public Sub Avvio_Legge_Impostazioni_E_Aggiornamenti_Del_Database_Nuovo()
        Prova_Db.Nuovo_Db()
        Dim X_Frm As New Frm_Opt_Gen
        Try
            X_Frm.Legge_Impost()
            Assert.Equal(2026, X_Agg_First)
            Assert.Equal("0", X_Imp_Data(17))
            Assert.EndsWith("?", X_H_Url)
            X_Frm.Legge_Prefer()
            Assert.Equal(0, X_Lang_Value)
            Assert.False(X_Int_Use)
            ' The award year of TAB_AGG is the same as IMPOST_GEN's.
            Legge_Agg()
            Assert.Equal(2026, X_Agg_First)
            Assert.Equal("0-0", X_Agg_Num)
        Finally
            X_Frm.Dispose()
        End Try
    End Sub
End Class
