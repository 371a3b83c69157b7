' Stands in for Office's core type library (Microsoft.Office.Core, office.dll): the ribbon
' control size that the ribbon designer sets. Other Microsoft.Office.Core members live with
' the Word stand-in.
Namespace Microsoft.Office.Core

    Public Enum RibbonControlSize
        RibbonControlSizeRegular = 0
        RibbonControlSizeLarge = 1
    End Enum

End Namespace
