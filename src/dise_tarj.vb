' Holds part of a Windows Forms form: menu fields that the designer wires for events, plus Win32
' imports and constants for reading and rewriting a window's style and repositioning it. The style
' calls work as a pair: GetWindowLong with GWL_STYLE reads the current bits, a flag such as
' WS_THICKFRAME is set or cleared, and SetWindowLong writes the result back. Windows caches a
' window's frame, so a style change only shows after SetWindowPos is called with SWP_DRAWFRAME.
' The SWP_NOMOVE, SWP_NOSIZE and SWP_NOZORDER flags then keep that call from moving, resizing or
' restacking the window.
Imports System.Runtime.InteropServices
Imports MySql.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dise_tarj
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in the rest of the class can attach to their
    ''' Click and text events. After this separator, the fields repeat in blocks of item, text box,
    ''' item, text box, item, separator, from ToolStripMenuItem5 through ToolStripSeparator45.
    ''' </summary>
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox3 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox9 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox10 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox11 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox12 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox13 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox14 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem47 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox15 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox16 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem49 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox17 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox18 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem53 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox19 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem54 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox20 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem56 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox21 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox22 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem58 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem59 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox23 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem60 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox24 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem61 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem62 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox25 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem63 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox26 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem64 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator45 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' ExactSpelling makes the runtime bind to the ANSI export named here rather than search for a
    ''' suffixed name. SetLastError lets Marshal.GetLastWin32Error report why a zero return failed.
    ''' </summary>
    <DllImport("user32", EntryPoint:="GetWindowLongA", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)> _
    Private Shared Function GetWindowLong(ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    End Function
    ''' <summary>
    ''' Returns the previous value stored at nIndex, so the old style can be kept for restoring
    ''' later. A zero return is ambiguous until the last Win32 error is checked.
    ''' </summary>
    <DllImport("user32", EntryPoint:="SetWindowLongA", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)> _
    Private Shared Function SetWindowLong(ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function

    ''' <summary>
    ''' When called only to refresh a frame after a style change, X, Y, cX, cY and hWndInsertAfter
    ''' may be passed as 0. The SWP_NOMOVE, SWP_NOSIZE and SWP_NOZORDER flags make Windows ignore
    ''' them.
    ''' </summary>
    <DllImport("user32", EntryPoint:="SetWindowPos", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)> _
     Private Shared Function SetWindowPos(ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal cX As Integer, ByVal cY As Integer, ByVal wFlags As Integer) As Integer
    End Function

    Dim DX As Integer
    Dim DY As Integer

    ''' <summary>
    ''' Negative index that GetWindowLong and SetWindowLong use to reach the window's style bits
    ''' instead of its extra window memory.
    ''' </summary>
    Const GWL_STYLE As Integer = (-16)

    ' Used to set window properties  
    Const WS_THICKFRAME As Integer = &H40000


    ''' <summary>
    ''' This value is the same bit Win32 calls SWP_FRAMECHANGED. Without it, a style written by
    ''' SetWindowLong may not appear until something else makes Windows recalculate the frame.
    ''' </summary>
    Const SWP_DRAWFRAME As Integer = &H20    ' The frame is drawn as per the window's window class description.

    ''' <summary>
    ''' The SWP flags are single bits, so they combine with Or. SWP_DRAWFRAME Or SWP_NOMOVE Or
    ''' SWP_NOSIZE Or SWP_NOZORDER gives &amp;H20 + &amp;H2 + &amp;H1 + &amp;H4 = &amp;H27, which
    ''' redraws the frame and leaves position, size and stacking order unchanged.
    ''' </summary>
    Const SWP_NOMOVE As Integer = &H2     ' Retains the current position (ignores X and Y parameters).
    Const SWP_NOSIZE As Integer = &H1     ' Retains the current size (ignores the cx and cy parameters).
    Const SWP_NOZORDER As Integer = &H4    ' Retains the current Z order (ignores the hWndInsertAfter parameter).

    Dim n_campos As Integer

End Class
