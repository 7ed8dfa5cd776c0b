' Holds the form's references to five ListView controls and many ColumnHeader objects, in one part
' of a partial class that inherits from the Windows Forms Form class. Every field is Friend
' WithEvents. Any method in this class can therefore subscribe to these objects' events through a
' Handles clause, and code elsewhere in the assembly can reach the fields directly. No field is
' given a value here, so each one stays Nothing until something assigns it.
Partial Public Class PrimaireEnglishDevoirAntonym
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because this field and every field below are WithEvents, assigning a different object moves
    ''' the Handles-bound handlers from the old object to the new one. While a field holds Nothing,
    ''' none of those handlers run.
    ''' </summary>
    Friend WithEvents ColumnHeader107 As ColumnHeader
    Friend WithEvents ColumnHeader108 As ColumnHeader
    Friend WithEvents ColumnHeader109 As ColumnHeader
    Friend WithEvents ColumnHeader110 As ColumnHeader
    Friend WithEvents ColumnHeader111 As ColumnHeader
    Friend WithEvents ColumnHeader112 As ColumnHeader
    Friend WithEvents ColumnHeader113 As ColumnHeader
    Friend WithEvents ColumnHeader114 As ColumnHeader
    Friend WithEvents ColumnHeader115 As ColumnHeader
    Friend WithEvents ColumnHeader116 As ColumnHeader
    Friend WithEvents ColumnHeader117 As ColumnHeader
    ''' <summary>
    ''' Reading or calling a member of this ListView, or of any other field here, before it is
    ''' assigned throws a NullReferenceException. Code that fills or reads the lists must therefore
    ''' run only after the fields have been set.
    ''' </summary>
    Friend WithEvents ListView8 As ListView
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
    Friend WithEvents ListView7 As ListView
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
    Friend WithEvents ListView6 As ListView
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
    Friend WithEvents ListView5 As ListView
    Friend WithEvents ColumnHeader55 As ColumnHeader
    Friend WithEvents ColumnHeader56 As ColumnHeader
    Friend WithEvents ColumnHeader57 As ColumnHeader
    Friend WithEvents ColumnHeader58 As ColumnHeader
    Friend WithEvents ColumnHeader59 As ColumnHeader
    Friend WithEvents ColumnHeader60 As ColumnHeader
    Friend WithEvents ColumnHeader61 As ColumnHeader
    Friend WithEvents ColumnHeader62 As ColumnHeader
    Friend WithEvents ColumnHeader63 As ColumnHeader
    Friend WithEvents ColumnHeader64 As ColumnHeader
    Friend WithEvents ColumnHeader65 As ColumnHeader
    ''' <summary>
    ''' The order in which the fields are declared does not affect any ListView. A header's position
    ''' comes from where it is added in a ListView's Columns collection, not from its place or
    ''' number in this list.
    ''' </summary>
    Friend WithEvents ColumnHeader300 As ColumnHeader
    Friend WithEvents ColumnHeader301 As ColumnHeader
    Friend WithEvents ListView24 As ListView
    Friend WithEvents ColumnHeader302 As ColumnHeader
    Friend WithEvents ColumnHeader303 As ColumnHeader
    Friend WithEvents ColumnHeader304 As ColumnHeader
    Friend WithEvents ColumnHeader305 As ColumnHeader
    Friend WithEvents ColumnHeader306 As ColumnHeader
    Friend WithEvents ColumnHeader307 As ColumnHeader
    Friend WithEvents ColumnHeader308 As ColumnHeader
    Friend WithEvents ColumnHeader309 As ColumnHeader
    Friend WithEvents ColumnHeader310 As ColumnHeader
    Friend WithEvents ColumnHeader311 As ColumnHeader
End Class
