Imports ZedGraph
Imports zenmeFen.GraphHelpers
Imports ComponentFactory.Krypton.Toolkit
Imports System.IO.Ports
Imports System.Runtime.Serialization.Formatters.Binary
Imports ExtendedDotNET.Math.Functions

Partial Class MainForm

	Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

	Friend WithEvents CwDspSet2 As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
	Friend WithEvents CwGentleButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents CwMediumButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents CwSteepButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents CwSpotCheckBox As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents KeyerButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents BreakInButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents BkInTypeButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents MonitorRadioButton2 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents Cwr As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents Cwn As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents CwNorRevSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
	Friend WithEvents StoreAButton As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents StoreBButton As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents StoreEButton As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents StoreDButton As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents StoreCButton As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents RclCwBankSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
	Friend WithEvents BankEButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents BankDButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents BankCButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents BankBButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents BankAButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents CwRtxBankButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
	Friend WithEvents CwBeaconSec As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
	Friend WithEvents CwNumUpDown As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
	Friend WithEvents CwAutoRefreshButton As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents KryptonHeaderGroup13 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
	Friend WithEvents CwStoreButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents CwStoreButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents CwStoreButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents CwStoreButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents CwStoreButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents BeepLevelTrackBar As XComponent.SliderBar.MACTrackBar
	Friend WithEvents DimMeterTrackBar As XComponent.SliderBar.MACTrackBar
	Friend WithEvents DimDispTrackBar As XComponent.SliderBar.MACTrackBar
	Friend WithEvents DimLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents DimLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents BeepLvlLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents DisplayLvlLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents MeterLvlLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents VoxGainLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents VoxGainTrackBar As XComponent.SliderBar.MACTrackBar
	Friend WithEvents VoxAntiTrackBar As XComponent.SliderBar.MACTrackBar
	Friend WithEvents VoxLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents VoxDelayLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents AntitripLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents VoxAntiLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents VoxDelayTrackBar As XComponent.SliderBar.MACTrackBar
	Friend WithEvents DelayLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents VoxOffButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
End Class
