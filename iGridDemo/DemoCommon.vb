' Declares enumerations for countries, customer kinds and letter importance, attachment, state and
' flag, with each member taking an implicit Integer value from zero by position.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Resources
Imports EvteRio.Windows.iGridLib
Imports ComponentFactory.Krypton.Toolkit

#Region "Countries"
Public Enum Countries
    Argentina
    Brazil
    Canada
    Finland
    France
    Germany
    Italy
    Mexico
    Portugal
    Russia
    Spain
    Sweden
    UK
End Enum
#End Region

#Region "CustomerType"
Public Enum CustomerType
    ''' <summary>
    ''' Brackets let the keyword Private be used as a member name.
    ''' </summary>
    [Private]
    Company
End Enum
#End Region

#Region "LetterImportance"
Public Enum LetterImportance
    ''' <summary>
    ''' High is 0 and Low is 2, so ascending order puts High first.
    ''' </summary>
    High
    Normal
    Low
End Enum
#End Region

#Region "LetterAttachment"
Public Enum LetterAttachment
    None
    Exists
End Enum
#End Region

#Region "LetterState"
Public Enum LetterType
    Unread
    Read
    Replied
    Forwarded
End Enum
#End Region

#Region "LetterFlag"
Public Enum LetterFlag
    Red
    Blue
    Yellow
    Green
    Complete
    Clear
End Enum
#End Region
