' Builds the designer-side part of a Windows Forms window. The constructor lays out the controls,
' and Dispose releases the component container before the base form. It also declares the controls
' and a few private state fields that the rest of the partial class shares.
Imports BQ1.Public_Sub
Imports BQ1.Communication
Imports BQ1.My.Resources

Imports System.IO.Ports
Imports System.Drawing.Point

Imports Microsoft.VisualBasic.DateAndTime


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls declared below exist only after InitializeComponent returns, so any setup that
    ''' touches them must follow this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing the container
        ' throws.
        Try
            ' The container is released only on an explicit dispose, where disposing is True, and
            ' only when the field was ever assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these controls, and assigning a new
    ''' control to a field moves its handlers to that control.
    ''' </summary>
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Btn_21 As System.Windows.Forms.Button
    Friend WithEvents LblV_21 As Label
    Friend WithEvents LblC_21 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents LabelFB1 As System.Windows.Forms.Label
    Friend WithEvents ButtonFB1 As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownFB1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelFB2 As System.Windows.Forms.Label
    Friend WithEvents ButtonFB2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownFB2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonFBAll As System.Windows.Forms.Button
    Friend WithEvents ButtonFBDefault As System.Windows.Forms.Button

    ''' <summary>
    ''' Both fields are typed as plain Control, so members of a more specific control type need a
    ''' cast.
    ''' </summary>
    Private 电池电压Control As System.Windows.Forms.Control
    Private S3Control As System.Windows.Forms.Control

    Private DC_Flag As Boolean = False

    ''' <summary>
    ''' Both fields start at 0 and hold values from 0 to 65535.
    ''' </summary>
    Private MainsACSystem, GensACSystem As UInt16

End Class
