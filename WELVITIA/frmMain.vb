Option Strict On
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Imports System.IO
Imports NorvoZo
Imports libERG

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    Private FormatDGV As Boolean

    Private dvMaterial, dvTIH, dvTable3, dvWater, dvChemical As DataView
    ''' <summary>
    ''' A Microsoft.VisualBasic.Collection indexes from 1, not 0, unlike the ArrayList and array
    ''' fields here.
    ''' </summary>
    Private WaterArray As Collection 'Holds all DangerousGoods in the Water tab
    Private selectedLanguage As String 'Tracks the current language that the ERG is running in
    Private historyActive As Boolean 'Tracks when History is active
    Private historyDataSource As String 'Tracks which datasource the History was browsing
    Private appPrintMenu As Boolean 'Tracks current menuitem that was selected to print

    Private WELVITIAData As clsWELVITIAData 'Handles retrieving Setup/Application information from XML File
    Private historyData As clsHistory 'Handles writing/retrieveing History Information
    ''' <summary>
    ''' Color is a structure, so until assigned this holds Color.Empty, which is fully transparent,
    ''' rather than any visible highlight.
    ''' </summary>
    Private selectedColour As Color 'The colour that should be used for word highlighting
    ''' <summary>
    ''' The ArrayList fields hold Object. Under Option Strict On each element read needs an explicit
    ''' DirectCast or CType.
    ''' </summary>
    Private TOCArray As ArrayList
    Private dgvCellstyle As DataGridViewCellStyle
    Private dgvCellstyle2 As DataGridViewCellStyle
    Private blankMaterial As clsDangerousGood
    ''' <summary>
    ''' A non-generic Stack holds Object, so popped items need a cast. Pop or Peek on an empty stack
    ''' throws InvalidOperationException, so check Count first.
    ''' </summary>
    Private WaterStack As Stack
    Private splashpage As Boolean
    Private Table3 As DataTable
    Private Table3distinctUN As DataTable
    ''' <summary>
    ''' Integer fields start at 0 until assigned, and 0 is also a valid first index. A ComboBox
    ''' reports no selection as -1, not 0.
    ''' </summary>
    Private Table3UNcmbIndex As Integer
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Private pagesLoaded As Boolean
    Private appUnits As String
    Private WELVITIAMessage As frmMessageBox

    Private checkPrint As Integer
    ''' <summary>
    ''' Raster-operation code passed as dwRop to BitBlt. This is the GDI SRCCOPY value, which copies
    ''' the source rectangle onto the destination unchanged. Any other number selects a different
    ''' blend of source and destination pixels.
    ''' </summary>
    Private Const SRCCOPY As Int32 = 13369376
    Private tmpWelcome As frmWelcome

    ''' <summary>
    ''' BitBlt returns False on failure. Because SetLastError is True, the Win32 error code can then
    ''' be read with Marshal.GetLastWin32Error. Both handles must be valid device contexts for the
    ''' whole call, and whoever acquired them must release them afterwards.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="BitBlt", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function BitBlt(ByVal hdcDest As System.IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As System.IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    End Function

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

End Class
