''' <summary>
''' Takes one UTC reading and stores it into the shared date and time fields of Mod_Variabili, so
''' every field reflects the same instant.
''' </summary>
Module Utc_Time

    Dim data As DateTime
    Dim X_Sec As Integer = DateTime.UtcNow.Second


    Public Sub X_Utc_Now()

        '<Utc_Time.X_Utc_Now()>

        data = DateTime.UtcNow

        X_Year = data.Year
        X_Month = data.Month
        X_Day = data.Day
        X_Day_Num = data.DayOfYear
        X_Ora = data.Hour
        X_Minut = data.Minute
        X_Second = data.Second

        ' Spaces are replaced afterwards because a literal "/" or ":" in the format would be
        ' swapped for the current culture's separator.
        X_Data_Utc = Format(data, "dd MM yyyy")
        X_Data_Utc = Replace(X_Data_Utc, " ", "/")

        X_Time_Utc = Format(data, "HH mm ss")
        X_Time_Utc = Replace(X_Time_Utc, " ", ":")

        X_Date_Code = Format(data, "yyyyMMdd")
        X_Time_Code = Format(data, "HHmmss")


    End Sub

End Module
