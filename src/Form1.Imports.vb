Option Explicit On

Imports System.Math, System.Double, System.Decimal, System.Object, System.Data
Imports System.Data.OleDb
Imports System.IO, System.Reflection, System.ComponentModel, System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

End Class
