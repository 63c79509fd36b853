' Supplies one shared Database: the connection string comes from a Helper on first use and is
' cached, and Db wraps it in a SqlDatabase built once and reused.
Imports Miridor.Common
Imports System.Data.Common
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql
Imports Microsoft.Practices.EnterpriseLibrary.Data

Module Common
#Region " Public properites & fields "

    Private _ConnectionString As String
    Private Property ConnectionString As String
        Get
            ' An empty string counts as unset, so Helper is asked again.
            If String.IsNullOrEmpty(_ConnectionString) Then
                Dim helper As New Helper
                _ConnectionString = helper.ConnectionString
            End If
            Return _ConnectionString
        End Get
        Set(ByVal Value As String)
            _ConnectionString = Value
        End Set
    End Property

    Private _db As Database
    Public ReadOnly Property Db As Database
        Get
            ' Later ConnectionString changes never rebuild this cached instance.
            If IsNothing(_db) Then
                _db = New SqlDatabase(ConnectionString)
            End If
            Return _db
        End Get
    End Property

#End Region
End Module
