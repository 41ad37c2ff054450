' Stand-in for Microsoft.Office.Core.MsoTriState of the Office type library (office.dll, not to be
' had here), which the program passes to the Excel stand-in's Shapes.AddPicture.
Namespace Microsoft.Office.Core
    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
        msoCTrue = 1
    End Enum
End Namespace
