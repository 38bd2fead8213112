<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmThrowPuppiesAdd
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer

    Friend WithEvents DogPropA1ComboBox As ComboBox
    ''' <summary>
    ''' DogPropAComboBox, DogPropBComboBox and DogPropCComboBox carry no slot number, so code that
    ''' builds names from slot numbers 1 to 10 does not reach them.
    ''' </summary>
    Friend WithEvents DogPropAComboBox As ComboBox
    ''' <summary>
    ''' With DogPropA1ComboBox above, these make ten numbered A boxes for slots 1 to 10. A name
    ''' built from slot 7, such as "DogPropA" &amp; 7 &amp; "ComboBox", matches DogPropA7ComboBox,
    ''' and every slot from 1 to 10 matches exactly one A box.
    ''' </summary>
    Friend WithEvents DogPropA2ComboBox As ComboBox
    Friend WithEvents DogPropA3ComboBox As ComboBox
    Friend WithEvents DogPropA4ComboBox As ComboBox
    Friend WithEvents DogPropA5ComboBox As ComboBox
    Friend WithEvents DogPropA6ComboBox As ComboBox
    Friend WithEvents DogPropA7ComboBox As ComboBox
    Friend WithEvents DogPropA8ComboBox As ComboBox
    Friend WithEvents DogPropA9ComboBox As ComboBox
    Friend WithEvents DogPropA10ComboBox As ComboBox
    ''' <summary>
    ''' The B row is declared from 10 down to 1, with the unnumbered DogPropBComboBox between B2 and
    ''' B1. Code reaches these fields by name, so the order of declaration does not change which box
    ''' a slot number finds.
    ''' </summary>
    Friend WithEvents DogPropB10ComboBox As ComboBox
    Friend WithEvents DogPropB9ComboBox As ComboBox
    Friend WithEvents DogPropB8ComboBox As ComboBox
    Friend WithEvents DogPropB7ComboBox As ComboBox
    Friend WithEvents DogPropB6ComboBox As ComboBox
    Friend WithEvents DogPropB5ComboBox As ComboBox
    Friend WithEvents DogPropB4ComboBox As ComboBox
    Friend WithEvents DogPropB3ComboBox As ComboBox
    Friend WithEvents DogPropB2ComboBox As ComboBox
    Friend WithEvents DogPropBComboBox As ComboBox
    Friend WithEvents DogPropB1ComboBox As ComboBox
    ''' <summary>
    ''' The C row follows the same pattern as B: C10 down to C2, then the unnumbered box, then C1.
    ''' So C also has ten numbered boxes for slots 1 to 10.
    ''' </summary>
    Friend WithEvents DogPropC10ComboBox As ComboBox
    Friend WithEvents DogPropC9ComboBox As ComboBox
    Friend WithEvents DogPropC8ComboBox As ComboBox
    Friend WithEvents DogPropC7ComboBox As ComboBox
    Friend WithEvents DogPropC6ComboBox As ComboBox
    Friend WithEvents DogPropC5ComboBox As ComboBox
    Friend WithEvents DogPropC4ComboBox As ComboBox
    Friend WithEvents DogPropC3ComboBox As ComboBox
    Friend WithEvents DogPropC2ComboBox As ComboBox
    Friend WithEvents DogPropCComboBox As ComboBox
    Friend WithEvents DogPropC1ComboBox As ComboBox
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any Handles-clause
    ''' handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents SaveButton As Button
    Friend WithEvents CloseButton As Button
    Friend WithEvents ShowMoreButton As Button
    Friend WithEvents HideMoreButton As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    ''' <summary>
    ''' Adress1 to Adress10 cover the same slots 1 to 10 as the numbered DogProp rows. There is no
    ''' unnumbered Adress box, so every Adress box can be reached by its slot number.
    ''' </summary>
    Friend WithEvents Adress1ComboBox As ComboBox
    Friend WithEvents Adress2ComboBox As ComboBox
    Friend WithEvents Adress3ComboBox As ComboBox
    Friend WithEvents Adress4ComboBox As ComboBox
    Friend WithEvents Adress5ComboBox As ComboBox
    Friend WithEvents Adress6ComboBox As ComboBox
    Friend WithEvents Adress7ComboBox As ComboBox
    Friend WithEvents Adress8ComboBox As ComboBox
    Friend WithEvents Adress9ComboBox As ComboBox
    Friend WithEvents Adress10ComboBox As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label

End Class
