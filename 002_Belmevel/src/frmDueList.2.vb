' Stores values handed in by a calling form: a numeric code, two strings and the caller itself.
' Assigning InvokingObject also raises a flag, and the close handler checks that flag before
' touching the stored form.
Partial Public Class frmDueList
    Inherits System.Windows.Forms.Form

    Public Property Code() As Long
        Get
            Return mCode
        End Get
        Set(ByVal Value As Long)
            mCode = Value
        End Set
    End Property

    Public Property Slcd() As String
        Get
            Return mSlcd
        End Get
        Set(ByVal Value As String)
            mSlcd = Value
        End Set
    End Property

    Public Property Criteria() As String
        Get
            Return mCriteria
        End Get
        Set(ByVal Value As String)
            mCriteria = Value
        End Set
    End Property

    Public Property InvokingObject() As Form
        Get
            Return mFrm
        End Get
        Set(ByVal Value As Form)
            mFrm = Value
            ' Only this setter raises the flag, so the caller must be assigned before closing for
            ' the reset below to run.
            mInvoked = True
        End Set
    End Property

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If mInvoked Then
            ' Matches by form Name, so any form whose Name equals frmRepDueList's triggers that
            ' reset.
            Select Case mFrm.Name
                Case frmRepDueList.Name
                    frmRepDueList.Reset()
            End Select
        End If
        Me.Close()
    End Sub

End Class
