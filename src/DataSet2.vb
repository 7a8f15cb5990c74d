' Typed dataset of the packing cards: table UP_CSR026 holds the columns of the procedure's result.
Public Class DataSet2
    Inherits DataSet

    Public ReadOnly UP_CSR026 As DataTable = Tables.Add("UP_CSR026")

    Public Sub New()
        For Each name As String In New String() {"CUST_NAME", "CUST_CODE", "PACK_NO", "P/O NO.", "CONTRACT_NO", "COIL NO.", "PART_CODE", "MATERIAL SPEC", "M/C", "SIZE", "REMAIN_QTY", "WH_CODE", "REMAIN_WT", "IN_MC", "ST_AREA", "PART_NO", "PART_NAME"}
            UP_CSR026.Columns.Add(name)
        Next
    End Sub
End Class
