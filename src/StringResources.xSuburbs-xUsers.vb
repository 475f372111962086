Partial Friend Class StringResources

    ''' <summary>
    ''' Each key must match its resource entry name exactly; a missing or renamed entry makes the
    ''' getter return Nothing instead of throwing, so callers may get Nothing for display text.
    ''' </summary>
    Friend Shared ReadOnly Property xSuburbsSuburbIDDescription() As String
        Get
            ' Each read repeats the lookup with whatever resourceCulture holds at that moment, and
            ' nothing is cached here, so a culture change takes effect on the next read.
            Return ResourceManager.GetString("xSuburbsSuburbIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The string literal mirrors the property name but is not tied to it, so renaming only one of
    ''' them breaks the match.
    ''' </summary>
    Friend Shared ReadOnly Property xSuburbsSuburbNameDescription() As String
        Get
            Return ResourceManager.GetString("xSuburbsSuburbNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xUsersDescription() As String
        Get
            Return ResourceManager.GetString("xUsersDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Unlike its neighbours, this key has no Description suffix, so it must be spelled exactly as
    ''' written here.
    ''' </summary>
    Friend Shared ReadOnly Property xUsersName() As String
        Get
            Return ResourceManager.GetString("xUsersName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xUsersPrivilegeIDDescription() As String
        Get
            Return ResourceManager.GetString("xUsersPrivilegeIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Most keys are a prefix, then a field name, then Description; for example, xUsers plus UserID
    ''' plus Description gives xUsersUserIDDescription.
    ''' </summary>
    Friend Shared ReadOnly Property xUsersUserIDDescription() As String
        Get
            Return ResourceManager.GetString("xUsersUserIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xUsersUserIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("xUsersUserIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xUsersUserNameDescription() As String
        Get
            Return ResourceManager.GetString("xUsersUserNameDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Only resource text stored under this key is returned, and no user's stored password passes
    ''' through this getter.
    ''' </summary>
    Friend Shared ReadOnly Property xUsersUserPasswordDescription() As String
        Get
            Return ResourceManager.GetString("xUsersUserPasswordDescription", resourceCulture)
        End Get
    End Property

End Class
