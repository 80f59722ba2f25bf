Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Friend WithEvents tmrComparativa As System.Windows.Forms.Timer
    Friend WithEvents frTotalFacturas As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalFacturas As System.Windows.Forms.Label
    Friend WithEvents frTotalGastos As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalGastos As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalPresup As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalGast As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalFact As System.Windows.Forms.Label
    Friend WithEvents chartPresupuestos As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents frAlbaranes As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalAlbaran As System.Windows.Forms.Label
    Friend WithEvents cmdCambiaAlbaranes As System.Windows.Forms.Button
    Friend WithEvents chartAlbaranes As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents frSelAlbaranes As System.Windows.Forms.Panel
    Friend WithEvents cbAnyoAlbaran As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbMesAlbaran As System.Windows.Forms.ComboBox
    Friend WithEvents lblMesAlbaran As System.Windows.Forms.Label
    Friend WithEvents cmdAnualAlbaran As System.Windows.Forms.Button
    Friend WithEvents cmdMensualAlbaran As System.Windows.Forms.Button
    Friend WithEvents cmdAmpliarAlbaranes As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents timerAlbaranes As System.Windows.Forms.Timer
    Friend WithEvents cmdYoutube As System.Windows.Forms.Button
End Class
