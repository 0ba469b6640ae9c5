' Declares a class with no members, so it adds no behavior of its own.
Imports NorthernApex
Public Class frmRunDetail

End Class
