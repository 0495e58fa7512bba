''' <summary>
''' Panel numbers for pictures and captions: 1 and 2 the placard tables, 3 and 5 the rail car
''' pages, 4, 6 and 7 the road trailer pages.
''' </summary>
Public Class clsERGENUM

    Public Enum PlacardPanels
        TablePanel1 = 1
        TablePanel2 = 2
        RailPanel1 = 3
        TruckPanel1 = 4
        RailPanel3 = 5
        TruckPanel3 = 6
        TruckPanel4 = 7
    End Enum

End Class
