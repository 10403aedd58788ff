Option Explicit On


Imports System.Windows.Forms
Imports System.Security.Cryptography.X509Certificates
Imports System.Dynamic
Imports System.Net.Security

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

End Class
