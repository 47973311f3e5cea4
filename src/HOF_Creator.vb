' Declares part of a Windows Forms form: designer-managed text boxes, labels and a menu item, plus
' a public Hof object and form-level Terminus, Busstop and Trip references.
Imports ELROREX.OMSI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class HOF_Creator
    Inherits System.Windows.Forms.Form

#Region ".NET Komponenten-Designer (CMK) Variablendeklarationen"
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and assigning a new control
    ''' to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents txt_stop_innenanzeige_wien As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txt_stop_ibis_wien As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_stopp_anslänge As System.Windows.Forms.TextBox
    Friend WithEvents txt_stop_wien_hst As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents DatenNeuLadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region

    Public hof As Hof

    ''' <summary>
    ''' These three fields are Nothing until assigned, and keep their values between calls on the
    ''' same form instance.
    ''' </summary>
    Dim last_terminus As Terminus

    Dim last_busstop As Busstop


    Dim last_trip As Trip
End Class
