' Declares the splash form class, which has no members of its own, with strict typing on.
Option Strict On

Public Class frmSplash

End Class
