Public Class UserRoleMergeTests

    ' SecurityService.AuthenticationByDomain merges the directory groups into the user's roles and saves the
    ' result: a group the user already has must not come back as a second (new) row.
    <Fact>
    Public Sub MergedGroupThatTheUserHasStaysOneUnchangedRow()
        Dim saved As New dsCISecurity.UserRoleDataTable
        saved.Rows.Add("alice", "ADMIN")
        saved.AcceptChanges()
        Dim groups As New dsCISecurity.UserRoleDataTable
        groups.Rows.Add("alice", "ADMIN")
        groups.Rows.Add("alice", "AUDIT")

        saved.Merge(groups, False, MissingSchemaAction.Add)

        Assert.Equal(2, saved.Count)
        Assert.Equal(DataRowState.Added, saved.Rows.Find(New Object() {"alice", "AUDIT"}).RowState)
        Assert.Equal(1, saved.Select("qRole = 'ADMIN'").Length)
    End Sub

End Class
