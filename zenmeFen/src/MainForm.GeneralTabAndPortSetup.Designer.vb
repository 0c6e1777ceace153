Imports System.Math
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory
Imports ZedGraph
Imports zenmeFen.C2DPushGraph
Imports zenmeFen.NGridDrawer

Partial Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents AboutButton As KryptonButton
    Friend WithEvents ExitButton3 As KryptonButton
    Friend WithEvents FmFmnSet As KryptonCheckSet
    Friend WithEvents Fm1 As KryptonCheckButton
    Friend WithEvents Fm0 As KryptonCheckButton
    Friend WithEvents RtsAlwaysOnCheckBox As KryptonCheckBox
    Friend WithEvents DtrAlwaysOnCheckBox As KryptonCheckBox
    Friend WithEvents HandshakeOnRadioButton As KryptonRadioButton
    Friend WithEvents ComPortListBox As KryptonListBox
    Friend WithEvents BaudRateListBox As KryptonListBox
    Friend WithEvents HandshakeOffRadioButton As KryptonRadioButton
    Friend WithEvents BaudRateLabel2 As KryptonLabel
    Friend WithEvents BaudRateLabel As KryptonLabel
    Friend WithEvents ComPortLabel As KryptonLabel
    Friend WithEvents PowerDownCheckBox As KryptonCheckBox
    Friend WithEvents SafeSettingCheckBox As KryptonCheckBox
    Friend WithEvents LoadingLabel As KryptonLabel
    Friend WithEvents KryptonPanel9 As KryptonPanel
    Friend WithEvents UserGuideButton As KryptonButton
    Friend WithEvents IntroLabel As KryptonLabel
    Friend WithEvents EqGraphSmall As ZedGraph.ZedGraphControl
    Friend WithEvents EQGraphSmallGroup As KryptonHeaderGroup
    Friend WithEvents RtMeterSwitchGroup As KryptonHeaderGroup
    Friend WithEvents RtxMeter5 As KryptonCheckButton
    Friend WithEvents RtxMeter4 As KryptonCheckButton
    Friend WithEvents RtxMeter3 As KryptonCheckButton
    Friend WithEvents RtxMeter2 As KryptonCheckButton
    Friend WithEvents RtxMeter1 As KryptonCheckButton
    Friend WithEvents RtxMeter0 As KryptonCheckButton
    Friend WithEvents RtxMeterSwitchSet As KryptonCheckSet
    Friend WithEvents OffButton2 As KryptonButton
    Friend WithEvents ExitButton As KryptonButton
    Friend WithEvents AntLogic1 As KryptonCheckButton
    Friend WithEvents AntLogic0 As KryptonCheckButton
    Friend WithEvents AntennaSelLogicSet As KryptonCheckSet
    Friend WithEvents DmuDisp0 As KryptonCheckButton
    Friend WithEvents DmuDisp1 As KryptonCheckButton
    Friend WithEvents DmuDisp6 As KryptonCheckButton
    Friend WithEvents DmuDisp5 As KryptonCheckButton
    Friend WithEvents DmuDisp4 As KryptonCheckButton
    Friend WithEvents DmuDisp3 As KryptonCheckButton
    Friend WithEvents DmuDisp2 As KryptonCheckButton
    Friend WithEvents DmuDispSet As KryptonCheckSet
    Friend WithEvents DmuColor4 As KryptonCheckButton
    Friend WithEvents DmuColor3 As KryptonCheckButton
    Friend WithEvents DmuColor0 As KryptonCheckButton
    Friend WithEvents DmuColor2 As KryptonCheckButton
    Friend WithEvents DmuColor1 As KryptonCheckButton
    Friend WithEvents DmuColSet As KryptonCheckSet
    Friend WithEvents QmbMarkerButton As KryptonCheckButton
    Friend WithEvents KryptonBorderEdge1 As KryptonBorderEdge
    Friend WithEvents AfollowB As KryptonCheckButton
    Friend WithEvents ScanB As KryptonCheckButton
    Friend WithEvents ScanA As KryptonCheckButton
    Friend WithEvents ScanVfoSet As KryptonCheckSet
    Friend WithEvents HeadphoneButton2 As KryptonCheckButton
    Friend WithEvents HeadphoneButton0 As KryptonCheckButton
    Friend WithEvents HeadphoneButton1 As KryptonCheckButton
End Class
