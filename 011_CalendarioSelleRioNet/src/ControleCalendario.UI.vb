' Declares, in one part of a UserControl, public WithEvents fields that hold Label and Panel
' references, grouped by a numeric suffix. The lines only declare the fields, so each one stays
' Nothing until other code assigns a control, and touching a member of an unassigned field throws
' NullReferenceException. Because the fields are WithEvents, a method elsewhere in the class that
' names one of them in a Handles clause is attached to whatever control the field holds at that
' moment. Because they are Public, outside code can read them and also replace them.
Partial Class ControleCalendario
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' These fields are declared only in this part of the Partial Class ControleCalendario. Other
    ''' Partial declarations of the same class in the same namespace and assembly can use them as if
    ''' they were declared there. They come in groups that share a numeric suffix N: a Label
    ''' _lblDia_N, a Label _lblValor_N and a Panel _PainelDia_N. Keep the three names in a group on
    ''' the same N. Code that works out a name from a day index would then reach controls from
    ''' different groups.
    ''' </summary>
    Public WithEvents _lblDia_38 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a WithEvents field goes through a property the compiler generates, so setting this
    ''' field to Nothing unhooks any Handles handlers tied to it, and setting it to another Label
    ''' moves those handlers to the new control.
    ''' </summary>
    Public WithEvents _lblValor_38 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Panel fields are typed Panel rather than Control, so a Label cannot be stored here: with
    ''' Option Strict On the compiler rejects the assignment, and otherwise the conversion fails at
    ''' run time.
    ''' </summary>
    Public WithEvents _PainelDia_38 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_37 As System.Windows.Forms.Label
    Public WithEvents _lblValor_37 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_37 As System.Windows.Forms.Panel
    ''' <summary>
    ''' In some groups the _lblValor_N field comes before _lblDia_N. The order of field declarations
    ''' has no effect on behaviour, so it can be changed freely.
    ''' </summary>
    Public WithEvents _lblValor_36 As System.Windows.Forms.Label
    ''' <summary>
    ''' _lblValor_36 and _lblDia_36 have the same type, so the compiler cannot catch an assignment
    ''' that swaps them, and the mix-up shows only at run time.
    ''' </summary>
    Public WithEvents _lblDia_36 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_36 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_35 As System.Windows.Forms.Label
    Public WithEvents _lblValor_35 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_35 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_34 As System.Windows.Forms.Label
    Public WithEvents _lblDia_34 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_34 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_33 As System.Windows.Forms.Label
    Public WithEvents _lblDia_33 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_33 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_32 As System.Windows.Forms.Label
    Public WithEvents _lblValor_32 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_32 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_31 As System.Windows.Forms.Label
    Public WithEvents _lblValor_31 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_31 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_30 As System.Windows.Forms.Label
    Public WithEvents _lblValor_30 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_30 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_29 As System.Windows.Forms.Label
    Public WithEvents _lblDia_29 As System.Windows.Forms.Label
    ''' <summary>
    ''' The fields are instance members, not Shared, so each ControleCalendario on a form holds its
    ''' own separate set of controls.
    ''' </summary>
    Public WithEvents _PainelDia_29 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_28 As System.Windows.Forms.Label
    Public WithEvents _lblValor_28 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_28 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_27 As System.Windows.Forms.Label
    Public WithEvents _lblDia_27 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_27 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_26 As System.Windows.Forms.Label
    Public WithEvents _lblDia_26 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_26 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_25 As System.Windows.Forms.Label
    Public WithEvents _lblValor_25 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_25 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_24 As System.Windows.Forms.Label
    Public WithEvents _lblValor_24 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_24 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_23 As System.Windows.Forms.Label
    Public WithEvents _lblValor_23 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_23 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_22 As System.Windows.Forms.Label
    Public WithEvents _lblDia_22 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_22 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_21 As System.Windows.Forms.Label
    Public WithEvents _lblValor_21 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_21 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_20 As System.Windows.Forms.Label
    Public WithEvents _lblDia_20 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_20 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_19 As System.Windows.Forms.Label
    Public WithEvents _lblDia_19 As System.Windows.Forms.Label
    ''' <summary>
    ''' Replacing one of these Public fields from outside rewires its Handles handlers but does not
    ''' move any control, so the old Label stays in whatever Controls collection it was added to and
    ''' stays visible.
    ''' </summary>
    Public WithEvents _PainelDia_19 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_18 As System.Windows.Forms.Label
    Public WithEvents _lblValor_18 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_18 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_17 As System.Windows.Forms.Label
    Public WithEvents _lblValor_17 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_17 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_16 As System.Windows.Forms.Label
    Public WithEvents _lblValor_16 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_16 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_15 As System.Windows.Forms.Label
    Public WithEvents _lblDia_15 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_15 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_14 As System.Windows.Forms.Label
    Public WithEvents _lblValor_14 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_14 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_13 As System.Windows.Forms.Label
    Public WithEvents _lblDia_13 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_13 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_12 As System.Windows.Forms.Label
    Public WithEvents _lblDia_12 As System.Windows.Forms.Label
    ''' <summary>
    ''' The suffix is part of the identifier, not an array index, so VB cannot loop over these
    ''' fields. Reaching group 12 from the number 12 takes either reflection on the field name or a
    ''' lookup such as Controls.Find, and Controls.Find matches the Name property, which need not
    ''' equal the field name.
    ''' </summary>
    Public WithEvents _PainelDia_12 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_11 As System.Windows.Forms.Label
    Public WithEvents _lblValor_11 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_11 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_10 As System.Windows.Forms.Label
    Public WithEvents _lblValor_10 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_10 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_9 As System.Windows.Forms.Label
    Public WithEvents _lblValor_9 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_9 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_8 As System.Windows.Forms.Label
    Public WithEvents _lblDia_8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaration order runs from suffix 38 down to 4 and is not used for grouping, so only the
    ''' number in each name says which Label belongs with which Panel.
    ''' </summary>
    Public WithEvents _PainelDia_8 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_7 As System.Windows.Forms.Label
    Public WithEvents _lblDia_7 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_7 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_6 As System.Windows.Forms.Label
    Public WithEvents _lblValor_6 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_6 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_5 As System.Windows.Forms.Label
    Public WithEvents _lblValor_5 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' As in other groups, the value Label of group 4 comes before its day Label, and only the name
    ''' distinguishes the two.
    ''' </summary>
    Public WithEvents _lblValor_4 As System.Windows.Forms.Label
    Public WithEvents _lblDia_4 As System.Windows.Forms.Label
End Class
