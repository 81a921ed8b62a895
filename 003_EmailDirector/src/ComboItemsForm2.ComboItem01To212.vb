' Declares, for a partial form built on the DotNetBar Office2007Form, the fields that hold its
' DevComponents combo-box entries; other parts of the class can create these items and react to
' them. Most entries are declared WithEvents, so methods elsewhere in the class can respond
' through Handles clauses.
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Management
Imports System.Data.OleDb
Imports System.Net.Mail
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls
Partial Public Class ComboItemsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' With WithEvents, assigning a new ComboItem to the field moves any Handles-bound handlers to
    ''' the new item automatically.
    ''' </summary>
    Private WithEvents comboItem01 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem02 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem03 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem04 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem05 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem06 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem07 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem08 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem09 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem102 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem112 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem122 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem132 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' Because this field lacks WithEvents, no Handles clause can name it, so any handler for it
    ''' must be attached with AddHandler.
    ''' </summary>
    Private comboItem14 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem152 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem162 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem172 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem182 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem192 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem202 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem212 As DevComponents.Editors.ComboItem
End Class
