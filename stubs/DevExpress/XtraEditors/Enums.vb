' Stand-in for DevExpress XtraEditors and layout enums (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default] = 0
        TopLeft = 1
        TopCenter = 2
        TopRight = 3
        MiddleLeft = 4
        MiddleCenter = 5
        MiddleRight = 6
        BottomLeft = 7
        BottomCenter = 8
        BottomRight = 9
        Near = 10
        Far = 11
    End Enum

    Public Enum ImageAlignToText
        None = 0
        LeftTop = 1
        LeftCenter = 2
        LeftBottom = 3
        RightTop = 4
        RightCenter = 5
        RightBottom = 6
        TopLeft = 7
        TopCenter = 8
        TopRight = 9
        BottomLeft = 10
        BottomCenter = 11
        BottomRight = 12
        MiddleRight = 13
    End Enum

    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    Public Enum FormBorderEffect
        [Default] = 0
        None = 1
        Shadow = 2
        Glow = 3
    End Enum

    Public Enum SvgImageSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
        Squeeze = 3
    End Enum

    Public Enum SplitPanelVisibility
        Both = 0
        Panel1 = 1
        Panel2 = 2
    End Enum

    Public Enum SplitFixedPanel
        None = 0
        Panel1 = 1
        Panel2 = 2
    End Enum

    Public Enum StepProgressBarItemState
        Inactive = 0
        Active = 1
    End Enum

    Public Enum StepProgressBarLayoutMode
        [Default] = 0
        List = 1
    End Enum
End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        [Default] = 0
        Stretch = 1
        AutoSize = 2
    End Enum
End Namespace

Namespace DevExpress.Utils.Win
    Public Enum PopupToolWindowAnchor
        Manual = 0
        Top = 1
        TopRight = 2
        Bottom = 3
    End Enum

    Public Enum PopupToolWindowAnimation
        Fade = 0
        Slide = 1
    End Enum
End Namespace

Namespace DevExpress.Utils
    Public Enum FlyoutPanelButtonPanelLocation
        Top = 0
        Bottom = 1
    End Enum
End Namespace

Namespace DevExpress.Utils.Layout
    Public Enum StackPanelLayoutDirection
        LeftToRight = 0
        RightToLeft = 1
        TopDown = 2
        BottomUp = 3
    End Enum
End Namespace
