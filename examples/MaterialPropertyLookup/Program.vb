' An outside caller's part: create the database through its COM ProgId, build it from the
' shipped data and print one property of a material at a temperature.
Module Program
    Sub Main()
        Dim Database As Object = CreateObject("MaterialDatabaseAccess.PropertyDatabase")
        Database.BuildDatabase()
        Dim MaterialID As Integer = Database.GetMaterialIDFromEVVOTIXCode(1)
        Const ThermalConductivity As Integer = 0
        Dim Value As Double = Database.CalculatePointProperty(MaterialID, ThermalConductivity, 250.0, "C", "Btu/ft-hr-F")
        Console.WriteLine("{0}: thermal conductivity at 250 C = {1:F3} Btu/ft-hr-F", Database.GetMaterialNameByID(MaterialID), Value)
    End Sub
End Module
