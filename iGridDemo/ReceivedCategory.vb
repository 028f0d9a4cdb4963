' Groups received dates into buckets whose values rise from Older (0) to Today (14), so ascending
' order runs from oldest to newest.
Option Strict On
Option Explicit On
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Imports EvteRio.Windows.iGridLib
Imports EvteRio.Windows.iGridLib.iGControls

Public Enum ReceivedCategory
    Older
    LastMonth
    EarlierThisMonth
    ThreeWeeksAgo
    TwoWeeksAgo
    LastWeek
    Monday
    Tuesday
    Wednesday
    Thursday
    Friday
    Saturday
    Sunday
    Yesterday
    Today
End Enum
