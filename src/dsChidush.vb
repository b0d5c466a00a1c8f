''' <summary>
''' The data set of the chidushim report: dtChidush holds the rows that the print code takes from
''' the grid.
''' </summary>
Public Class dsChidush
    Inherits DataSet

    Public Sub New()
        DataSetName = "dsChidush"
        With Tables.Add("dtChidush").Columns
            .Add("SeferId")
            .Add("Parasha")
            .Add("PerekNum")
            .Add("PasukNum")
            .Add("HebDate")
            .Add("LoaziDate")
            .Add("Pasuk")
            .Add("Chidush")
        End With
    End Sub
End Class
