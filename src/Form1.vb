' Declares part of the designer-generated Form1 class: a set of integer constants and the
' WithEvents control fields that the class's other partial parts can wire to event handlers.
Imports System
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.IO.Path
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''''' CONTANTI PER MOVEBOT '''''
    Private Const Suono_RadioButton As Integer = 3
    ''' <summary>
    ''' Each constant in this group has a distinct value from 1 to 15, so no two of them can be
    ''' mistaken for each other when compared.
    ''' </summary>
    Private Const Suono_CheckBox As Integer = 2
    Private Const Suono_Starter As Integer = 13
    Private Const Suono_Terminator As Integer = 15
    Private Const Suono_Tic As Integer = 9
    Private Const Suono_Button As Integer = 1
    Private Const Suono_Success As Integer = 7
    Private Const Suono_Error As Integer = 4

    ''' <summary>
    ''' Nothing is assigned here, so the field stays Nothing until other code of the form sets it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means any Handles clause naming one of these fields follows its current value:
    ''' assigning a new control moves the handlers to it.
    ''' </summary>
    Friend WithEvents FatcoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sblocca_Job As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP_Donazioni_Leggi_Codice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents Label14 As System.Windows.Forms.Label

End Class
