''' <summary>
''' Checks the query engine's COM interop types by reflection: the coclass GUID, that the class
''' implements IQEConnection, and that the QEConnection interface names it as its CoClass. It also
''' checks that Open carries DispId 7. Finally, it expects that constructing the class fails with
''' DllNotFoundException when no COM runtime is present.
''' </summary>
Public Class CrQueryEngineTests

    <Fact>
    Public Sub QEConnectionClass_CarriesItsClsid_AndNeedsItsComServer()
        Dim t As Type = GetType(CRQUERYENGINE.QEConnectionClass)
        Assert.Equal(New Guid("B7E86068-329E-11D4-AAA2-00902741F1FC"), t.GUID)
        Assert.True(GetType(CRQUERYENGINE.IQEConnection).IsAssignableFrom(t))
        Assert.Equal(t, GetType(CRQUERYENGINE.QEConnection).GetCustomAttributes(GetType(Runtime.InteropServices.CoClassAttribute), False)(0).CoClass)
        Assert.Equal(7, GetType(CRQUERYENGINE.IQEConnection).GetMethod("Open").GetCustomAttributes(GetType(Runtime.InteropServices.DispIdAttribute), False)(0).Value)
        ' Mono has no COM runtime: activating the coclass fails looking for ole32.dll.
        Assert.Throws(Of DllNotFoundException)(Sub()
                                                   Dim connection = New CRQUERYENGINE.QEConnectionClass()
                                               End Sub)
    End Sub

End Class
