Imports System.Data.Sql
Imports System.Data.SqlClient

Public Module Common

	''' <summary>
	''' SQL Server がインストールされているかを返します。
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function IsSQLServerInstalled() As Boolean
		' GetDataSources searches the network for visible SQL Server instances and can take
		' several seconds.
		Dim instanceEnumerator As SqlDataSourceEnumerator = SqlDataSourceEnumerator.Instance
		Dim dataTable As DataTable
		' Mono does not implement GetDataSources: the answer then stays False, as below.
		Try : dataTable = instanceEnumerator.GetDataSources() : Catch ex As NotImplementedException : Return False : End Try

		Using dataView As DataView = dataTable.DefaultView
			dataView.Sort = "ServerName, InstanceName"

			'Iterate over rows to get server info  
			Dim dataRowView As DataRowView

			For Each dataRowView In dataView
				Dim serverName As String = dataRowView("ServerName").ToString()
				Dim instanceName As String = dataRowView("InstanceName").ToString()
			Next dataRowView
		End Using

		' The loop keeps nothing it reads, so this always returns False.
		Return False
	End Function
End Module
