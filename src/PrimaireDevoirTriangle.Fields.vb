Partial Public Class PrimaireDevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents makes each field a property. Assigning a new object moves any handlers bound with
    ''' a Handles clause from the old object to the new one, and setting the field to Nothing
    ''' unhooks them.
    ''' </summary>
    Friend WithEvents ColumnHeader306 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Each header field holds Nothing until code assigns an object to it, so reading Text or Width
    ''' through it before then raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents ColumnHeader307 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader308 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader309 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ColumnHeader derives from Component, so a Handles clause on one of these fields can bind
    ''' only its Disposed event; clicks on a header are raised by the owning list, not by the
    ''' header.
    ''' </summary>
    Friend WithEvents ColumnHeader310 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader311 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader312 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader313 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader314 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Friend makes this list reachable from anywhere in the assembly, not only from this form.
    ''' Renaming the field breaks every Handles clause and outside reference that uses the name.
    ''' </summary>
    Friend WithEvents ListView25 As System.Windows.Forms.ListView
    ''' <summary>
    ''' The order of these declarations does not decide which list a header belongs to or where its
    ''' column appears. That depends only on the order the headers are added to a list's Columns
    ''' collection.
    ''' </summary>
    Friend WithEvents ColumnHeader315 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A header's Index is its position in the Columns collection of the list that owns it, and it
    ''' is -1 while the header belongs to no list, so the digits in a field's name say nothing about
    ''' which column it shows.
    ''' </summary>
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
    ''' <summary>
    ''' A ListView draws its columns only when its View is Details; in the other views these headers
    ''' stay attached but are not shown.
    ''' </summary>
    Friend WithEvents ListView26 As System.Windows.Forms.ListView
    ''' <summary>
    ''' When AllowColumnReorder is on, users can drag headers, which changes DisplayIndex but leaves
    ''' Index and the order of the Columns collection as they were, so code that maps sub-items to
    ''' columns should go by Index.
    ''' </summary>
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
    ''' <summary>
    ''' ColumnClick on a list reports the clicked column as an integer index into its Columns
    ''' collection, not as one of these header fields; a handler compares that number with a
    ''' header's Index to learn which header was clicked.
    ''' </summary>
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
    ''' <summary>
    ''' A header keeps the default Width of 60 pixels unless code sets it; a Width of zero hides the
    ''' column without removing it, while -1 sizes it to the longest item and -2 to the header text.
    ''' </summary>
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
    ''' <summary>
    ''' Sub-item text lines up with columns by position: the item's own Text fills column 0 and
    ''' SubItems(1) fills column 1, so adding, removing or reordering headers in a Columns
    ''' collection shifts which text each column shows.
    ''' </summary>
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
    ''' <summary>
    ''' The block declares 73 header fields, numbered 306 to 378, and five list fields, numbered 25
    ''' to 29, all in the same Friend WithEvents form.
    ''' </summary>
    Friend WithEvents ColumnHeader378 As System.Windows.Forms.ColumnHeader
End Class
