' Ranks letter sizes from Tiny (0) to Enormous (6), so ascending values follow increasing size.
Option Strict On
Option Explicit On
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Imports EvteRio.Windows.iGridLib
Imports EvteRio.Windows.iGridLib.iGControls

Public Enum LetterSizeCategory
    Tiny
    Small
    Medium
    Large
    VeryLarge
    Huge
    Enormous
End Enum
