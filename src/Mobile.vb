''' <summary>
''' Carries one record as sixteen string auto-properties with no logic, so every value, mdv_Enable
''' and mdv_Validated included, stays text with no validation or conversion here.
''' </summary>
Public Class Mobile
    Public Property socName As String
    Public Property status As String
    Public Property mdv_ID As String
    Public Property sys_Dep As String
    Public Property us_Code As String
    Public Property mdv_Enable As String
    Public Property mdv_Validated As String
    Public Property mdv_Init As String
    Public Property mdv_UUID As String
    Public Property mdv_Name As String
    Public Property mdv_Platform As String
    Public Property mdvUrl As String
    Public Property mdvType As String
    Public Property lg As String
    Public Property colName As String
    Public Property reg_Client As String
End Class
