' Stand-in for Office (Microsoft.Office.Core): the two Ribbon XML interfaces that the add-in's
' ribbon implements and the host calls. Office cannot run here.
Namespace Microsoft.Office.Core

    Public Interface IRibbonExtensibility
        Function GetCustomUI(RibbonID As String) As String
    End Interface

    Public Interface IRibbonControl
        ReadOnly Property Id As String
    End Interface

End Namespace
