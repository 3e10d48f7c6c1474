Imports ComponentFactory.Krypton.Toolkit
Partial Public Class frmGameStats
    Inherits System.Windows.Forms.Form
#Region "Form Layout Controls"
    ''' <summary>
    ''' Friend WithEvents lets any Handles clause in this partial class bind to these controls, and
    ''' assigning a new control to a field moves those handlers onto it. Friend also exposes each
    ''' field to the whole assembly, so renaming one can break code outside this form.
    ''' </summary>
    Friend WithEvents cmbGame As ComboBox
    Friend WithEvents cmbPlayer As ComboBox
    Friend WithEvents txtPA As TextBox
    Friend WithEvents txtSB As TextBox
    Friend WithEvents txtCS As TextBox
    Friend WithEvents txtBB As TextBox
    Friend WithEvents txtK As TextBox
    Friend WithEvents txt1B As TextBox
    Friend WithEvents txt2B As TextBox
    Friend WithEvents txt3B As TextBox
    Friend WithEvents txtHR As TextBox
    Friend WithEvents txtR As TextBox
    Friend WithEvents txtRBI As TextBox
    Friend WithEvents txtHBP As TextBox
    Friend WithEvents txtROE As TextBox
    Friend WithEvents txtFC As TextBox
    Friend WithEvents txtSAC As TextBox
    Friend WithEvents txtPIP As TextBox
    Friend WithEvents txtPBF As TextBox
    Friend WithEvents txtPR As TextBox
    Friend WithEvents txtPER As TextBox
    Friend WithEvents txtPK As TextBox
    Friend WithEvents txtPBB As TextBox
    Friend WithEvents txtP1B As TextBox
    Friend WithEvents txtPStrikes As TextBox
    Friend WithEvents txtPBalls As TextBox
    Friend WithEvents txtP2B As TextBox
    Friend WithEvents txtPWP As TextBox
    Friend WithEvents txtPHBP As TextBox
    Friend WithEvents txtPFB As TextBox
    Friend WithEvents txtPGB As TextBox
    Friend WithEvents txtPHR As TextBox
    Friend WithEvents txtP3B As TextBox
    Friend WithEvents txtFPO As TextBox
    Friend WithEvents txtFA As TextBox
    Friend WithEvents txtFDP As TextBox
    Friend WithEvents txtFE As TextBox
    Friend WithEvents chkPCG As CheckBox
    Friend WithEvents cmbPDecision As ComboBox
    ''' <summary>
    ''' The home and visitor run boxes are declared out of numeric order. Declaration order has no
    ''' effect on tab order or layout, which come from TabIndex and the order in which controls are
    ''' added.
    ''' </summary>
    Friend WithEvents txtHome1 As TextBox
    Friend WithEvents txtVisitor9 As TextBox
    Friend WithEvents txtVisitor8 As TextBox
    Friend WithEvents txtVisitor2 As TextBox
    Friend WithEvents txtVisitor3 As TextBox
    Friend WithEvents txtVisitor4 As TextBox
    Friend WithEvents txtVisitor7 As TextBox
    Friend WithEvents txtVisitor6 As TextBox
    Friend WithEvents txtVisitor5 As TextBox
    Friend WithEvents txtVisitor1 As TextBox
    Friend WithEvents txtHome9 As TextBox
    Friend WithEvents txtHome8 As TextBox
    Friend WithEvents txtHome2 As TextBox
    Friend WithEvents txtHome3 As TextBox
    Friend WithEvents txtHome4 As TextBox
    Friend WithEvents txtHome7 As TextBox
    Friend WithEvents txtHome6 As TextBox
    Friend WithEvents txtHome5 As TextBox
    Friend WithEvents txtHomeX As TextBox
    Friend WithEvents txtVisitorX As TextBox
    Friend WithEvents cmbPIP As ComboBox
    Friend WithEvents cmbFInn As ComboBox
    Friend WithEvents txtFInn As TextBox
    Friend WithEvents txtFPB As TextBox
    Friend WithEvents txtFSB As TextBox
    Friend WithEvents txtFCS As TextBox
    ''' <summary>
    ''' Only these label, group and panel fields use Krypton types, which are resolved through the
    ''' ComponentFactory.Krypton.Toolkit import above.
    ''' </summary>
    Friend WithEvents KryptonLabel2 As KryptonLabel
    Friend WithEvents KryptonLabel1 As KryptonLabel
    Friend WithEvents KryptonGroup1 As KryptonGroup
    Friend WithEvents KryptonLabel3 As KryptonLabel
    Friend WithEvents KryptonLabel13 As KryptonLabel
    Friend WithEvents KryptonLabel12 As KryptonLabel
    Friend WithEvents KryptonLabel11 As KryptonLabel
    Friend WithEvents KryptonLabel10 As KryptonLabel
    Friend WithEvents KryptonLabel9 As KryptonLabel
    Friend WithEvents KryptonLabel8 As KryptonLabel
    Friend WithEvents KryptonLabel7 As KryptonLabel
    Friend WithEvents KryptonLabel6 As KryptonLabel
    Friend WithEvents KryptonLabel5 As KryptonLabel
    Friend WithEvents KryptonLabel4 As KryptonLabel
    Friend WithEvents lblHome As KryptonLabel
    Friend WithEvents lblVisitor As KryptonLabel
    Friend WithEvents KryptonPanel2 As KryptonPanel
#End Region

End Class
