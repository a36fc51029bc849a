' Builds the Frm3 form from its designer layout, sets starting field values, and frees its
' component container when the form is disposed.
Imports System.ComponentModel
Imports NationalInstruments
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.UI
Imports NationalInstruments.Common
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Drawing2D
Imports NationalInstruments.UI.Dynamic
Imports NationalInstruments.UI.StateIndicator

Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Net.Sockets

Imports System.Security.Cryptography
Imports NationalInstruments.Analysis
Imports NationalInstruments.Analysis.Math
Imports NationalInstruments.Analysis.SignalGeneration
Imports NationalInstruments.Analysis.Conversion
Imports NationalInstruments.Analysis.Dsp
Imports NationalInstruments.Analysis.Dsp.Filters
Imports NationalInstruments.Analysis.Monitoring
Imports INTESTDLL
Imports System.Text.Encoding


Partial Public Class Frm3
    Inherits System.Windows.Forms.Form

    Dim saveswich As Integer = 0
    Dim isbrowse As Boolean = False
    ''' <summary>
    ''' An upper bound of -1 makes each array start empty, with Length 0, rather than Nothing.
    ''' </summary>
    Dim V0(-1) As Double, Azxp(-1) As Double, AVcx(-1) As Double, Vhenbai(-1) As Double
#Region "cursor"
    Dim cursorStatus As Boolean = True
#End Region

    Private isOrigDataPlots As Boolean = False

    ''' <summary>
    ''' The form's controls exist only after InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes base Form disposal run even if freeing the container throws.
        Try
            ' Components are freed only on explicit disposal, not during finalization, and only
            ' when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
