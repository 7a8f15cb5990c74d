' Typed dataset of the spec logo page. New rows take temporary ids below zero until the insert's
' SELECT brings the database's own.
Public Class DataSet1
    Inherits DataSet

    Public ReadOnly CS_SPEC_LOGO As DataTable = Tables.Add("CS_SPEC_LOGO")

    Public Sub New()
        With CS_SPEC_LOGO.Columns.Add("LOGO_ID", GetType(Integer))
            .AutoIncrement = True
            .AutoIncrementSeed = -1
            .AutoIncrementStep = -1
        End With
        CS_SPEC_LOGO.Columns.Add("LOGO_NAME").MaxLength = 50
        CS_SPEC_LOGO.Columns.Add("LOGO_DESC").MaxLength = 50
        CS_SPEC_LOGO.Columns.Add("LOGO_IMG", GetType(Byte()))
        CS_SPEC_LOGO.PrimaryKey = New DataColumn() {CS_SPEC_LOGO.Columns("LOGO_ID")}
    End Sub
End Class
