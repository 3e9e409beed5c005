<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNegocios
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the controls of a Windows Forms dialog that shows business figures across three
    ''' year tabs, with ListViews of expense columns and text boxes for net sales, cost and expenses
    ''' per year. The fields at the end of the class carry the dialog's state between events. One
    ''' row index is shared by the year lists, and one flag splits editing into a load step and a
    ''' save step. Any handler that reads a selected row depends on that shared index staying in
    ''' step with the lists.
    ''' </summary>
    Friend WithEvents contribucionesSalarios As ColumnHeader
    ''' <summary>
    ''' Friend WithEvents lets Handles clauses in this form bind to the field's events. Assigning a
    ''' different control to the field moves those handlers to the new control. Friend also exposes
    ''' the control to other code in the same assembly.
    ''' </summary>
    Friend WithEvents Penalidades As ColumnHeader
    Friend WithEvents Correo As ColumnHeader
    Friend WithEvents Renta As ColumnHeader
    Friend WithEvents Utilidades As ColumnHeader
    ''' <summary>
    ''' The named headers, from contribucionesSalarios to Miscelaneos, precede the numbered extras
    ''' in declaration only. A header's place in its ListView comes from the order it is added to
    ''' that list's Columns collection, not from the order of these fields.
    ''' </summary>
    Friend WithEvents gastosViaje As ColumnHeader
    Friend WithEvents Miscelaneos As ColumnHeader
    ''' <summary>
    ''' extra1 to extra6 alternate with valor1 to valor6, giving six pairs of adjacent fields. Code
    ''' that reads or writes a pair by position has to keep that pairing when a column is added or
    ''' removed.
    ''' </summary>
    Friend WithEvents extra1 As ColumnHeader
    Friend WithEvents valor1 As ColumnHeader
    Friend WithEvents extra2 As ColumnHeader
    Friend WithEvents valor2 As ColumnHeader
    Friend WithEvents extra3 As ColumnHeader
    Friend WithEvents valor3 As ColumnHeader
    Friend WithEvents extra4 As ColumnHeader
    Friend WithEvents valor4 As ColumnHeader
    Friend WithEvents extra5 As ColumnHeader
    Friend WithEvents valor5 As ColumnHeader
    Friend WithEvents extra6 As ColumnHeader
    Friend WithEvents valor6 As ColumnHeader
    ''' <summary>
    ''' The three pages are TabCorriente, TabAnt and TabAntAnt. The selected tab is what intAñoEdit
    ''' records when editing begins, so changing the order of the pages changes which year a save
    ''' writes back.
    ''' </summary>
    Friend WithEvents tabAños As TabControl
    Friend WithEvents TabCorriente As TabPage
    Friend WithEvents TabAnt As TabPage
    Friend WithEvents TabAntAnt As TabPage
    ''' <summary>
    ''' The index shared by the three year lists only refers to the same business if every list
    ''' holds its rows in the same order. Sorting or inserting into one list alone would make that
    ''' index point at different businesses on different tabs.
    ''' </summary>
    Friend WithEvents lvNegocioAnt As ListView
    ''' <summary>
    ''' The numbered headers carry no meaning in their names. Matching a header to the figure it
    ''' shows means following where it is added to a ListView, not reading its number.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents ColumnHeader15 As ColumnHeader
    Friend WithEvents ColumnHeader16 As ColumnHeader
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ColumnHeader21 As ColumnHeader
    Friend WithEvents ColumnHeader22 As ColumnHeader
    Friend WithEvents ColumnHeader23 As ColumnHeader
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents ColumnHeader25 As ColumnHeader
    Friend WithEvents ColumnHeader26 As ColumnHeader
    Friend WithEvents ColumnHeader27 As ColumnHeader
    Friend WithEvents ColumnHeader28 As ColumnHeader
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents ColumnHeader30 As ColumnHeader
    Friend WithEvents ColumnHeader31 As ColumnHeader
    Friend WithEvents ColumnHeader32 As ColumnHeader
    Friend WithEvents ColumnHeader33 As ColumnHeader
    Friend WithEvents ColumnHeader34 As ColumnHeader
    Friend WithEvents ColumnHeader35 As ColumnHeader
    Friend WithEvents ColumnHeader36 As ColumnHeader
    Friend WithEvents ColumnHeader37 As ColumnHeader
    Friend WithEvents ColumnHeader38 As ColumnHeader
    Friend WithEvents ColumnHeader39 As ColumnHeader
    Friend WithEvents ColumnHeader40 As ColumnHeader
    Friend WithEvents ColumnHeader41 As ColumnHeader
    Friend WithEvents ColumnHeader42 As ColumnHeader
    Friend WithEvents ColumnHeader43 As ColumnHeader
    Friend WithEvents ColumnHeader44 As ColumnHeader
    Friend WithEvents ColumnHeader45 As ColumnHeader
    Friend WithEvents ColumnHeader46 As ColumnHeader
    Friend WithEvents ColumnHeader47 As ColumnHeader
    Friend WithEvents ColumnHeader48 As ColumnHeader
    Friend WithEvents ColumnHeader49 As ColumnHeader
    Friend WithEvents ColumnHeader50 As ColumnHeader
    ''' <summary>
    ''' ColumnHeader51 is declared much further down, after ColumnHeader156. This skip in the
    ''' sequence has no effect on layout, because field order never decides column order.
    ''' </summary>
    Friend WithEvents ColumnHeader52 As ColumnHeader
    Friend WithEvents ColumnHeader53 As ColumnHeader
    Friend WithEvents ColumnHeader54 As ColumnHeader
    Friend WithEvents ColumnHeader55 As ColumnHeader
    Friend WithEvents ColumnHeader56 As ColumnHeader
    Friend WithEvents ColumnHeader57 As ColumnHeader
    Friend WithEvents ColumnHeader58 As ColumnHeader
    Friend WithEvents ColumnHeader59 As ColumnHeader
    Friend WithEvents ColumnHeader60 As ColumnHeader
    Friend WithEvents ColumnHeader61 As ColumnHeader
    Friend WithEvents ColumnHeader62 As ColumnHeader
    Friend WithEvents ColumnHeader63 As ColumnHeader
    ''' <summary>
    ''' A TextBox holds only a string, and the user can type any text into it. Code that takes a
    ''' number from this box, or from its siblings for cost and expenses, gets it by parsing and
    ''' cannot assume the text is numeric.
    ''' </summary>
    Friend WithEvents txtVentasNetasAntAnt As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtCostoAntAnt As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtGastosAntAnt As TextBox
    ''' <summary>
    ''' This list sits beside lvNegocioAnt as another year list. It is bound by the same
    ''' shared-index rule, so its rows must line up one for one with the other lists.
    ''' </summary>
    Friend WithEvents lvNegocioAntAnt As ListView
    Friend WithEvents ColumnHeader64 As ColumnHeader
    Friend WithEvents ColumnHeader65 As ColumnHeader
    Friend WithEvents ColumnHeader66 As ColumnHeader
    Friend WithEvents ColumnHeader67 As ColumnHeader
    Friend WithEvents ColumnHeader68 As ColumnHeader
    Friend WithEvents ColumnHeader69 As ColumnHeader
    Friend WithEvents ColumnHeader70 As ColumnHeader
    Friend WithEvents ColumnHeader71 As ColumnHeader
    Friend WithEvents ColumnHeader72 As ColumnHeader
    Friend WithEvents ColumnHeader73 As ColumnHeader
    Friend WithEvents ColumnHeader74 As ColumnHeader
    Friend WithEvents ColumnHeader75 As ColumnHeader
    Friend WithEvents ColumnHeader76 As ColumnHeader
    Friend WithEvents ColumnHeader77 As ColumnHeader
    Friend WithEvents ColumnHeader78 As ColumnHeader
    Friend WithEvents ColumnHeader79 As ColumnHeader
    Friend WithEvents ColumnHeader80 As ColumnHeader
    Friend WithEvents ColumnHeader81 As ColumnHeader
    Friend WithEvents ColumnHeader82 As ColumnHeader
    Friend WithEvents ColumnHeader83 As ColumnHeader
    Friend WithEvents ColumnHeader84 As ColumnHeader
    Friend WithEvents ColumnHeader85 As ColumnHeader
    Friend WithEvents ColumnHeader86 As ColumnHeader
    Friend WithEvents ColumnHeader87 As ColumnHeader
    Friend WithEvents ColumnHeader88 As ColumnHeader
    Friend WithEvents ColumnHeader89 As ColumnHeader
    Friend WithEvents ColumnHeader90 As ColumnHeader
    Friend WithEvents ColumnHeader91 As ColumnHeader
    Friend WithEvents ColumnHeader92 As ColumnHeader
    Friend WithEvents ColumnHeader93 As ColumnHeader
    Friend WithEvents ColumnHeader94 As ColumnHeader
    Friend WithEvents ColumnHeader95 As ColumnHeader
    Friend WithEvents ColumnHeader96 As ColumnHeader
    Friend WithEvents ColumnHeader97 As ColumnHeader
    Friend WithEvents ColumnHeader98 As ColumnHeader
    Friend WithEvents ColumnHeader99 As ColumnHeader
    Friend WithEvents ColumnHeader100 As ColumnHeader
    Friend WithEvents ColumnHeader101 As ColumnHeader
    Friend WithEvents ColumnHeader102 As ColumnHeader
    Friend WithEvents ColumnHeader103 As ColumnHeader
    Friend WithEvents ColumnHeader104 As ColumnHeader
    Friend WithEvents ColumnHeader105 As ColumnHeader
    Friend WithEvents ColumnHeader106 As ColumnHeader
    Friend WithEvents ColumnHeader107 As ColumnHeader
    Friend WithEvents ColumnHeader108 As ColumnHeader
    Friend WithEvents ColumnHeader109 As ColumnHeader
    Friend WithEvents ColumnHeader110 As ColumnHeader
    Friend WithEvents ColumnHeader111 As ColumnHeader
    Friend WithEvents ColumnHeader112 As ColumnHeader
    Friend WithEvents ColumnHeader113 As ColumnHeader
    ''' <summary>
    ''' ColumnHeader114 is declared later, after ColumnHeader170. Its position among these fields
    ''' does not place it among the columns.
    ''' </summary>
    Friend WithEvents ColumnHeader115 As ColumnHeader
    Friend WithEvents ColumnHeader116 As ColumnHeader
    Friend WithEvents ColumnHeader117 As ColumnHeader
    Friend WithEvents ColumnHeader118 As ColumnHeader
    Friend WithEvents ColumnHeader119 As ColumnHeader
    Friend WithEvents ColumnHeader120 As ColumnHeader
    Friend WithEvents ColumnHeader121 As ColumnHeader
    Friend WithEvents ColumnHeader122 As ColumnHeader
    Friend WithEvents ColumnHeader123 As ColumnHeader
    Friend WithEvents ColumnHeader124 As ColumnHeader
    Friend WithEvents ColumnHeader125 As ColumnHeader
    Friend WithEvents ColumnHeader126 As ColumnHeader
    Friend WithEvents Label13 As Label
    ''' <summary>
    ''' Panels group child controls. Moving a panel, or hiding it, moves or hides everything inside
    ''' it together.
    ''' </summary>
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    ''' <summary>
    ''' These three text boxes, for net sales, expenses and cost, hold the same figures as the
    ''' AntAnt boxes for the other prior year. Reading or filling one year's set should touch the
    ''' matching set of boxes, not a mix of the two.
    ''' </summary>
    Friend WithEvents txtVentasNetasAnt As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtGastosAnt As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtCostoAnt As TextBox
    Friend WithEvents Panel1 As Panel
    ''' <summary>
    ''' One ToolTip instance can serve any number of controls. Each control gets its own text
    ''' through SetToolTip, so adding a hint to a new control needs no second ToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ColumnHeader127 As ColumnHeader
    Friend WithEvents ColumnHeader128 As ColumnHeader
    Friend WithEvents ColumnHeader129 As ColumnHeader
    Friend WithEvents ColumnHeader130 As ColumnHeader
    Friend WithEvents ColumnHeader131 As ColumnHeader
    Friend WithEvents ColumnHeader132 As ColumnHeader
    Friend WithEvents ColumnHeader133 As ColumnHeader
    Friend WithEvents ColumnHeader134 As ColumnHeader
    Friend WithEvents ColumnHeader135 As ColumnHeader
    Friend WithEvents ColumnHeader136 As ColumnHeader
    Friend WithEvents ColumnHeader137 As ColumnHeader
    Friend WithEvents ColumnHeader138 As ColumnHeader
    Friend WithEvents ColumnHeader139 As ColumnHeader
    Friend WithEvents ColumnHeader140 As ColumnHeader
    Friend WithEvents ColumnHeader141 As ColumnHeader
    Friend WithEvents ColumnHeader142 As ColumnHeader
    Friend WithEvents ColumnHeader143 As ColumnHeader
    Friend WithEvents ColumnHeader144 As ColumnHeader
    Friend WithEvents ColumnHeader145 As ColumnHeader
    Friend WithEvents ColumnHeader146 As ColumnHeader
    Friend WithEvents ColumnHeader147 As ColumnHeader
    Friend WithEvents ColumnHeader148 As ColumnHeader
    Friend WithEvents ColumnHeader149 As ColumnHeader
    Friend WithEvents ColumnHeader150 As ColumnHeader
    Friend WithEvents ColumnHeader151 As ColumnHeader
    Friend WithEvents ColumnHeader152 As ColumnHeader
    Friend WithEvents ColumnHeader153 As ColumnHeader
    Friend WithEvents ColumnHeader154 As ColumnHeader
    Friend WithEvents ColumnHeader155 As ColumnHeader
    Friend WithEvents ColumnHeader156 As ColumnHeader
    ''' <summary>
    ''' ColumnHeader51 fills the gap left between ColumnHeader50 and ColumnHeader52 above. Declaring
    ''' it here changes nothing about where it appears.
    ''' </summary>
    Friend WithEvents ColumnHeader51 As ColumnHeader
    Friend WithEvents ColumnHeader157 As ColumnHeader
    Friend WithEvents ColumnHeader158 As ColumnHeader
    Friend WithEvents ColumnHeader159 As ColumnHeader
    Friend WithEvents ColumnHeader160 As ColumnHeader
    Friend WithEvents ColumnHeader161 As ColumnHeader
    Friend WithEvents ColumnHeader162 As ColumnHeader
    Friend WithEvents ColumnHeader163 As ColumnHeader
    Friend WithEvents ColumnHeader164 As ColumnHeader
    Friend WithEvents ColumnHeader165 As ColumnHeader
    Friend WithEvents ColumnHeader166 As ColumnHeader
    Friend WithEvents ColumnHeader167 As ColumnHeader
    Friend WithEvents ColumnHeader168 As ColumnHeader
    Friend WithEvents ColumnHeader169 As ColumnHeader
    Friend WithEvents ColumnHeader170 As ColumnHeader
    ''' <summary>
    ''' ColumnHeader114 fills the gap between ColumnHeader113 and ColumnHeader115. Like
    ''' ColumnHeader51, it takes its column position only from where it is added to a ListView.
    ''' </summary>
    Friend WithEvents ColumnHeader114 As ColumnHeader
    Friend WithEvents ColumnHeader171 As ColumnHeader
    ''' <summary>
    ''' ColumnHeader172 is the last header field. Any new column for a year list needs its own
    ''' header field plus an entry in that list's Columns collection, because the declaration alone
    ''' shows nothing.
    ''' </summary>
    Friend WithEvents ColumnHeader172 As ColumnHeader

    ''' <summary>
    ''' Index of the selected business, the same in the three year lists, or -1 when none is
    ''' selected. It is set to -1 on load and after a delete.
    ''' </summary>
    Dim intIndiceLocal As Integer
    ''' <summary>
    ''' True between the first Edit click, which loads the business, and the second, which saves
    ''' it.
    ''' </summary>
    Dim blnEdit As Boolean
    ''' <summary>
    ''' The year tab selected when editing began; the save writes back that year.
    ''' </summary>
    Dim intAñoEdit As Integer
    ''' <summary>
    ''' The expense detail dialog, with the expenses of each of the three years. It is created with
    ''' this form, so it exists before frmNegocios_Load shows it.
    ''' </summary>
    Dim frmD As New frmGastosNegocio

End Class
