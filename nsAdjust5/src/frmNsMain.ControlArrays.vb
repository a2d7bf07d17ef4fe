' Declares the form's standalone labels and its VB6-compatibility control arrays, which group
' labels, radio buttons and text boxes so code can reach each member by index; WithEvents lets
' handlers elsewhere in the partial class bind through Handles clauses.
Partial Friend Class frmNsMain
	Inherits System.Windows.Forms.Form
    Public WithEvents _lblOut_1 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_0 As System.Windows.Forms.Label
    Public WithEvents _lblOut_0 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents LblOMsk As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    ''' <summary>
    ''' Line2 is typed as a LabelArray, so it is indexed and handled like the other label groups.
    ''' </summary>
    Public WithEvents Line2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblBdAdr As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblBdName As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblDpNum2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblION As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblInp As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblOrder As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblOut As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblPt As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    ''' <summary>
    ''' One event handler serves every radio button in this array, recovering the clicked one's
    ''' index with optPort.GetIndex(sender).
    ''' </summary>
    Public WithEvents optPort As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents txtLev As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
End Class
