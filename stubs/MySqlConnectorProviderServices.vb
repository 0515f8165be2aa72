' Stand-in for an Entity Framework 6 provider for MariaDB, which no package serves here. SQL Server's
' provider (EntityFramework.SqlServer) writes the SQL; it runs on MariaDB through MySqlConnector, with
' T-SQL's [brackets] turned into backticks.
Imports System.Data.Common
Imports System.Data.Entity.Core.Common
Imports System.Data.Entity.Core.Common.CommandTrees
Imports System.Data.Entity.SqlServer
Imports MySqlConnector

Public NotInheritable Class MySqlConnectorProviderServices
    Inherits DbProviderServices

    Public Shared ReadOnly Instance As New MySqlConnectorProviderServices

    Protected Overrides Function GetDbProviderManifestToken(ByVal connection As DbConnection) As String
        Return "2008"
    End Function

    Protected Overrides Function GetDbProviderManifest(ByVal manifestToken As String) As DbProviderManifest
        Return SqlProviderServices.Instance.GetProviderManifest(manifestToken)
    End Function

    Protected Overrides Function CreateDbCommandDefinition(ByVal providerManifest As DbProviderManifest, ByVal commandTree As DbCommandTree) As DbCommandDefinition
        Dim sqlCommand As DbCommand = SqlProviderServices.Instance.CreateCommandDefinition(providerManifest, commandTree).CreateCommand()
        Dim command As New MySqlCommand(sqlCommand.CommandText.Replace("["c, "`"c).Replace("]"c, "`"c))
        For Each parameter As DbParameter In sqlCommand.Parameters
            command.Parameters.AddWithValue(parameter.ParameterName, parameter.Value)
        Next
        Return CreateCommandDefinition(command)
    End Function
End Class
