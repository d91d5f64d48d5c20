''' <summary>
''' Checks that FendarenCommon.PasswordHash512 gives the same 128-character result for the same
''' password and user name, and a different result when either the user name or the password
''' changes, including passwords with non-ASCII letters.
''' </summary>
Public Class PasswordHashTests

    <Fact>
    Public Sub HashIsFixedForUserAndPasswordAndSaltedByUserName()
        Dim first = FendarenCommon.PasswordHash512("Secret1", "alice")
        Assert.Equal(first, FendarenCommon.PasswordHash512("Secret1", "alice"))
        Assert.Equal(128, first.Length)
        Assert.NotEqual(first, FendarenCommon.PasswordHash512("Secret1", "bob"))
        Assert.NotEqual(first, FendarenCommon.PasswordHash512("Secret2", "alice"))
        Assert.NotEqual(FendarenCommon.PasswordHash512("Müller1", "alice"), FendarenCommon.PasswordHash512("Müller2", "alice"))
    End Sub

End Class
