Imports System.Data.OleDb

Namespace systemdataDataSetTableAdapters

    ''' <summary>
    ''' Fills a table of systemdataDataSet from systemdata.mdb through strConnect.
    ''' </summary>
    Public MustInherit Class TableAdapterBase
        Public Property ClearBeforeFill As Boolean = True

        Protected Function FillTable(ByVal dataTable As DataTable, ByVal sql As String) As Integer
            If Me.ClearBeforeFill Then
                dataTable.Clear()
            End If
            Dim conn As New OleDbConnection(strConnect)
            conn.Open()
            Dim da As New OleDbDataAdapter(sql, conn)
            FillTable = da.Fill(dataTable)
            conn.Close()
        End Function
    End Class

    Public Class xmlistTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As systemdataDataSet.xmlistDataTable) As Integer
            Return FillTable(dataTable, "SELECT xmid, xmmc, fbl, cjrq FROM xmlist")
        End Function
    End Class

    Public Class impdataTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As systemdataDataSet.impdataDataTable) As Integer
            Return FillTable(dataTable, "SELECT id FROM impdata")
        End Function
    End Class

End Namespace
