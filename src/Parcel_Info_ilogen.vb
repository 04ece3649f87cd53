''' <summary>
''' Window that shows one double-clicked 로젠택배 row: place, phone, status, then time.
''' </summary>
Public Class Parcel_Info_ilogen

End Class
