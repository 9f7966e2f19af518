' Declares a Windows Forms window that holds references to several analysis views and tables, plus
' the controls and timers it shows. The constructor builds the controls through
' InitializeComponent, and Dispose releases the components container before handing off to the
' base form. The analysis fields start empty, and only AvrM is created along with the form.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports CLSys

Partial Public Class StockFrm
    Inherits System.Windows.Forms.Form

    Dim FrmID As Int16
    ''' <summary>
    ''' These analysis references are declared without New, so each stays Nothing until some code
    ''' assigns it; check before use.
    ''' </summary>
    Private G_GT As RSdll.GTable1
    Private G_Cam As AnalysisTable.Camarilla
    Private G_GMM As AnalysisTable.GM
    Private G_OM As AnalysisTable.OM
    Private G_Vol As AnalysisTable.VolAnalysis
    Private G_Feb As AnalysisTable.Feb
    Private G_DAO As AnalysisTable.DAO
    Private G_EO As AnalysisTable.ExpectedOp
    Private G_TASI As RSdll.GT
    Private G_MS As DigitalAnalysisForms.MState
    Private G_JPC As DigitalAnalysisForms.JPCandles
    Private G_Market As DigitalAnalysisForms.Market
    ''' <summary>
    ''' Unlike the fields above, AvrM is created with New when the form is constructed, so it exists
    ''' before the constructor body runs.
    ''' </summary>
    Dim AvrM As New AnalysisTable.AvrM

    Private ExpRisk As AnalysisTable.ExpRisk
    Private ExpMogh As RSdll.ExpMogh
    Dim DigS As Digital
    ''' <summary>
    ''' Declared As Object, so any member used on it is resolved only at run time unless it is first
    ''' cast to a concrete type.
    ''' </summary>
    Dim rs As Object
    ''' <summary>
    ''' Holds a Thread reference; it stays Nothing until a thread is created and assigned, and code
    ''' running on it must not touch the controls directly.
    ''' </summary>
    Dim t2 As System.Threading.Thread


    ''' <summary>
    ''' Int16 limits this to the range -32768 to 32767; a larger day count would overflow.
    ''' </summary>
    Dim NumDay As Int16
    ''' <summary>
    ''' Starts as Nothing rather than an empty string, so comparisons against it must allow for
    ''' Nothing.
    ''' </summary>
    Dim currentSelectedID As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, because every WithEvents
    ''' control below is Nothing until it is assigned there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; on the finalizer path other managed
        ' objects may already be gone, so the container is left alone. components can be Nothing
        ' when no designer component needed it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must always run, even when components is Nothing, so that the window
        ' handle and child controls are released.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents means any handler declared with Handles attaches when the field is assigned and
    ''' detaches if the field is reassigned.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NicePanel3 As PureComponents.NicePanel.NicePanel
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents NicePanel2 As PureComponents.NicePanel.NicePanel
    Friend WithEvents cmb_Type As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Sh As System.Windows.Forms.ComboBox
    Friend WithEvents Pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Lnk_EO As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_AvrM As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_GMM As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_MS As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_EM As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_RS_F As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_TASI As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_Main As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_Cam As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_Exit As System.Windows.Forms.LinkLabel
    Friend WithEvents PAnl As System.Windows.Forms.Panel
    Friend WithEvents Lnk_RS As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents P_Op As PureComponents.NicePanel.NicePanel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers may update controls
    ''' directly but block the window while running.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents MarketState As PureComponents.NicePanel.NicePanel
    Friend WithEvents LinkLabel14 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents NicePanel7 As PureComponents.NicePanel.NicePanel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents NicePanel1 As PureComponents.NicePanel.NicePanel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents NicePanel6 As PureComponents.NicePanel.NicePanel
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents NicePanel5 As PureComponents.NicePanel.NicePanel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents NicePanel4 As PureComponents.NicePanel.NicePanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel12 As System.Windows.Forms.LinkLabel
End Class
