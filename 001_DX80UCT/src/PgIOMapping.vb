' Designer-generated partial class that keeps many lists of controls, a current index, two flags
' and a default value. The constructor builds the designer layout, and Dispose frees the component
' container before the base class cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PgIOMapping

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ArrayList fields hold untyped items, so readers must cast them; only the destination-unit
    ''' and source-unit lists are typed.
    ''' </summary>
    Private devnum_list As New ArrayList
    Private io_list As New ArrayList
    Private dest_units_list As New List(Of ComboBox)
    Private null_list As New ArrayList
    Private span_list As New ArrayList
    Private span_units_list As New ArrayList
    Private null_units_list As New ArrayList
    Private source_units_list As New List(Of Label)
    Private arrow_list As New ArrayList
    Private multiple_link_list As New ArrayList
    Private source_device_list As New ArrayList

    Private df_output_list As New ArrayList
    Private df_check_list As New ArrayList
    Private df_units_list As New ArrayList
    Private df_val_list As New ArrayList

    Private global_current_index As Integer = 0

    Private dest_is_enabled As Boolean = False

    Private _tDefaultVal As UInt16

    Private _init_flag As Boolean = True

    ''' <summary>
    ''' InitializeComponent runs first so that designer controls exist before any other code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if freeing the components throws.
        Try
            ' Managed components are released only when disposing is True, not on the finalizer
            ' path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
