''' <summary>
''' Licence check of the updates module, run at login right after the UserMaster lookup and before
''' an empty gUser is refused ("CHECK PWD IN UPDATES MODULE").
''' </summary>
Public Class classSerial

    ''' <summary>
    ''' The login ignores any result, so the check can only act by setting gUser for a password that
    ''' the updates module knows. The program has no updates module and nothing in it says which
    ''' password would pass, so this accepts none: gUser stays as the UserMaster lookup left it, and
    ''' a password that lookup did not find is still refused.
    ''' </summary>
    Public Shared Sub CheckModuleFor()
    End Sub

End Class
