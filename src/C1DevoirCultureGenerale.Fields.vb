' Declares the control fields of a partial Windows Forms form class: five ListView controls,
' sixty-eight ColumnHeader objects, one Label and three TextBoxes. Each field is Friend, so other
' code in the same assembly can read or replace it. Each is also WithEvents, so any method with a
' Handles clause naming the field is connected to whatever instance the field holds at that
' moment. Every field starts as Nothing and must be assigned before a handler or other member
' reads it.
Imports System.Security.Permissions
Imports System.Drawing.Printing
Imports System.Drawing.Text
Partial Public Class C1DevoirCultureGenerale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A ColumnHeader shows in a ListView only once it is added to that list's Columns collection,
    ''' so the declaration order here does not decide which list owns it.
    ''' </summary>
    Friend WithEvents ColumnHeader312 As ColumnHeader
    Friend WithEvents ColumnHeader313 As ColumnHeader
    Friend WithEvents ColumnHeader314 As ColumnHeader
    ''' <summary>
    ''' Assigning a new ListView to this WithEvents field unhooks Handles-clause handlers from the
    ''' old instance and hooks them to the new one, so a swap at run time keeps the event wiring.
    ''' </summary>
    Friend WithEvents ListView25 As ListView
    Friend WithEvents ColumnHeader315 As ColumnHeader
    Friend WithEvents ColumnHeader316 As ColumnHeader
    Friend WithEvents ColumnHeader317 As ColumnHeader
    Friend WithEvents ColumnHeader318 As ColumnHeader
    Friend WithEvents ColumnHeader319 As ColumnHeader
    Friend WithEvents ColumnHeader320 As ColumnHeader
    Friend WithEvents ColumnHeader321 As ColumnHeader
    Friend WithEvents ColumnHeader322 As ColumnHeader
    Friend WithEvents ColumnHeader323 As ColumnHeader
    Friend WithEvents ColumnHeader324 As ColumnHeader
    Friend WithEvents ColumnHeader325 As ColumnHeader
    Friend WithEvents ColumnHeader326 As ColumnHeader
    Friend WithEvents ColumnHeader327 As ColumnHeader
    ''' <summary>
    ''' Like the other ListView fields, this one raises no events into the class until an instance
    ''' is assigned to it.
    ''' </summary>
    Friend WithEvents ListView26 As ListView
    Friend WithEvents ColumnHeader328 As ColumnHeader
    Friend WithEvents ColumnHeader329 As ColumnHeader
    Friend WithEvents ColumnHeader330 As ColumnHeader
    Friend WithEvents ColumnHeader331 As ColumnHeader
    Friend WithEvents ColumnHeader332 As ColumnHeader
    Friend WithEvents ColumnHeader333 As ColumnHeader
    Friend WithEvents ColumnHeader334 As ColumnHeader
    Friend WithEvents ColumnHeader335 As ColumnHeader
    Friend WithEvents ColumnHeader336 As ColumnHeader
    Friend WithEvents ColumnHeader337 As ColumnHeader
    Friend WithEvents ColumnHeader338 As ColumnHeader
    Friend WithEvents ColumnHeader339 As ColumnHeader
    Friend WithEvents ColumnHeader340 As ColumnHeader
    Friend WithEvents ListView27 As ListView
    Friend WithEvents ColumnHeader341 As ColumnHeader
    Friend WithEvents ColumnHeader342 As ColumnHeader
    Friend WithEvents ColumnHeader343 As ColumnHeader
    Friend WithEvents ColumnHeader344 As ColumnHeader
    Friend WithEvents ColumnHeader345 As ColumnHeader
    Friend WithEvents ColumnHeader346 As ColumnHeader
    Friend WithEvents ColumnHeader347 As ColumnHeader
    Friend WithEvents ColumnHeader348 As ColumnHeader
    Friend WithEvents ColumnHeader349 As ColumnHeader
    Friend WithEvents ColumnHeader350 As ColumnHeader
    Friend WithEvents ColumnHeader351 As ColumnHeader
    Friend WithEvents ColumnHeader352 As ColumnHeader
    Friend WithEvents ColumnHeader353 As ColumnHeader
    ''' <summary>
    ''' This list is one of the five declared ListViews; any code that loops over "the lists" must
    ''' name each field, because no collection groups them here.
    ''' </summary>
    Friend WithEvents ListView28 As ListView
    Friend WithEvents ColumnHeader354 As ColumnHeader
    Friend WithEvents ColumnHeader355 As ColumnHeader
    Friend WithEvents ColumnHeader356 As ColumnHeader
    Friend WithEvents ColumnHeader357 As ColumnHeader
    Friend WithEvents ColumnHeader358 As ColumnHeader
    Friend WithEvents ColumnHeader359 As ColumnHeader
    Friend WithEvents ColumnHeader360 As ColumnHeader
    Friend WithEvents ColumnHeader361 As ColumnHeader
    Friend WithEvents ColumnHeader362 As ColumnHeader
    Friend WithEvents ColumnHeader363 As ColumnHeader
    Friend WithEvents ColumnHeader364 As ColumnHeader
    Friend WithEvents ColumnHeader365 As ColumnHeader
    Friend WithEvents ColumnHeader366 As ColumnHeader
    Friend WithEvents ListView29 As ListView
    Friend WithEvents ColumnHeader367 As ColumnHeader
    Friend WithEvents ColumnHeader368 As ColumnHeader
    Friend WithEvents ColumnHeader369 As ColumnHeader
    Friend WithEvents ColumnHeader370 As ColumnHeader
    Friend WithEvents ColumnHeader371 As ColumnHeader
    Friend WithEvents ColumnHeader372 As ColumnHeader
    Friend WithEvents ColumnHeader373 As ColumnHeader
    Friend WithEvents ColumnHeader374 As ColumnHeader
    Friend WithEvents ColumnHeader375 As ColumnHeader
    Friend WithEvents ColumnHeader376 As ColumnHeader
    Friend WithEvents ColumnHeader377 As ColumnHeader
    Friend WithEvents ColumnHeader378 As ColumnHeader
    Friend WithEvents ColumnHeader379 As ColumnHeader
    ''' <summary>
    ''' Label1 is a WithEvents field too, so clicks or other Label events reach any handler that
    ''' names it.
    ''' </summary>
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' Reading the Text of this TextBox, or of Tampon2Ok, before an instance is assigned throws
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents Tampon1Ok As TextBox
    Friend WithEvents Tampon2Ok As TextBox
    ''' <summary>
    ''' Reponse2 follows the same Friend WithEvents rule, so code elsewhere in the assembly can read
    ''' its Text directly.
    ''' </summary>
    Friend WithEvents Reponse2 As TextBox
End Class
