' Declares the controls of a Windows Forms window: five list views, 68 column headers, a label and
' three text boxes. Every field is Friend, so any code in the same assembly can reach these
' controls directly. Every field is also WithEvents, so methods can attach to their events with
' Handles clauses rather than AddHandler. No field is created here, so each one stays Nothing
' until an instance is assigned, and using one before that raises a NullReferenceException.
Partial Public Class PrimaireDevoirCultureGeneraleN2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The column header numbers run without a gap from 312 to 379. A list view field appears after
    ''' the first three headers and after every thirteen headers that follow. Declaration order
    ''' alone does not attach a header to a list view; a header belongs to a list view only after it
    ''' is added to that view's Columns collection.
    ''' </summary>
    Friend WithEvents ColumnHeader312 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader313 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader314 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A ListView draws its ColumnHeader columns only when its View is Details. In the other view
    ''' modes the headers stay in the Columns collection but are not shown.
    ''' </summary>
    Friend WithEvents ListView25 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader315 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader316 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader317 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader318 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader319 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader320 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader321 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader322 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader323 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader324 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader325 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader326 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader327 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView26 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader328 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader329 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader330 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader331 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader332 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader333 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader334 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader335 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader336 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader337 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader338 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader339 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader340 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView27 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader341 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader342 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader343 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader344 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader345 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader346 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader347 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader348 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader349 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader350 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader351 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader352 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader353 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView28 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader354 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader355 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader356 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader357 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader358 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader359 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader360 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader361 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader362 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader363 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader364 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader365 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader366 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView29 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader367 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader368 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader369 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader370 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader371 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader372 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader373 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader374 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader375 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader376 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader377 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader378 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because these text boxes are declared WithEvents, assigning a new instance to one of them
    ''' moves any Handles-bound handlers, such as TextChanged, to the new instance. A handler
    ''' attached with AddHandler stays on the old instance.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
End Class
