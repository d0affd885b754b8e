''' <summary>
''' Report window: FrmBanki and frmMesta hand their report to CrystalReportViewer1 and show it.
''' </summary>
Public Class FrmPecati

End Class
