''' <summary>
''' Window that shows one double-clicked 한진택배 tracking row in four text boxes.
''' </summary>
Public Class Parcel_Info_Hajin

End Class
