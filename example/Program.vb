''' <summary>
''' Builds a Mobile with sample values through an object initializer, then prints six of its fields
''' on one console line using numbered format placeholders.
''' </summary>
Module Program
    Sub Main()
        Dim device As New Mobile With {.mdv_ID = "42", .mdv_Name = "Field phone", .mdv_Platform = "Android",
                                       .mdv_UUID = "6f1e2b7c", .mdv_Enable = "1", .status = "Registered"}
        Console.WriteLine("Device {0}: {1} ({2}), UUID {3}, enabled {4}, status {5}",
                          device.mdv_ID, device.mdv_Name, device.mdv_Platform, device.mdv_UUID, device.mdv_Enable, device.status)
    End Sub
End Module
