''' <summary>
''' Report window: BRANOVO_Prt hands the loaded report to CRViewer1 and shows this form.
''' </summary>
Public Class BRANOVO_Rpt_View
End Class
