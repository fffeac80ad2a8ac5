' Holds the designer-declared controls of the Induk form together with private data fields; the
' constructor only calls InitializeComponent, and Dispose releases the component container before
' the base form is disposed.
Imports DataTemplate

Namespace SPT_1770
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Induk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields are Nothing until assigned, so InitializeComponent has to run before any of
    ''' them is used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Contained components are released only on explicit disposal with a container
            ' present; on the finalizer path (disposing False) they are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new instance moves those
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents I52 As System.Windows.Forms.CheckBox
    Friend WithEvents I51 As System.Windows.Forms.CheckBox
    Friend WithEvents I58 As System.Windows.Forms.CheckBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents I57 As System.Windows.Forms.TextBox
    Friend WithEvents I56 As System.Windows.Forms.CheckBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents I62 As System.Windows.Forms.CheckBox
    Friend WithEvents I60 As System.Windows.Forms.TextBox
    Friend WithEvents I61 As System.Windows.Forms.CheckBox
    Friend WithEvents I59 As System.Windows.Forms.CheckBox
    Friend WithEvents I65 As System.Windows.Forms.TextBox
    Friend WithEvents I64 As System.Windows.Forms.CheckBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents I63 As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents I15 As System.Windows.Forms.TextBox
    Friend WithEvents I29 As System.Windows.Forms.TextBox
    Friend WithEvents I32 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel18 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChFgPph As System.Windows.Forms.CheckBox
    Friend WithEvents Label72 As System.Windows.Forms.Label

    ''' <summary>
    ''' Both lists, like the three fields below, start as Nothing and must be assigned before use.
    ''' </summary>
    Private LapisanTarif As List(Of Tarif)
    Private LapisanPtkp As List(Of Ptkp)

    Dim Idk As IndukSpt
    Dim DataHeader As HeaderSpt
    Dim DataProfil As ProfileWajibPajak

End Class
End Namespace
