' Shows three views of the machine and process the form runs in: a two-column list of Windows
' Forms SystemInformation values, a tree of WMI classes under categories and groups, and a list of
' the modules loaded into the current process. The Load handler fills all three, building the WMI
' tree fresh in WMIClasses and moving its top-level children into tvwWMI. Double-clicking a class
' node, or choosing the Load menu item, runs a SELECT * query for that class through LoadWMI and
' hangs one child per instance, each with its property lines, under the node. Two save commands
' write either the selected tree branch (indented by SaveNodes) or the system list to a text file,
' and both use FsLastFile as the dialog's starting name.
Imports System.Management
Imports BELNONEX.Standard
Imports Microsoft.Win32

Partial Public Class ClsFrmSystem

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The Load handler and every menu handler reach into the form's controls and dialogs, so
    ''' InitializeComponent has to finish here in the constructor, before the form is shown and Load
    ''' fires; further setup belongs after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region " Class definition "
    ''' <summary>
    ''' Root of the WMI class tree, rebuilt from scratch by each InitWMIClasses call. It is never
    ''' shown itself: the Load handler adds only its direct children to tvwWMI, so the root's own
    ''' caption and Tag text do not appear in the view.
    ''' </summary>
    Protected WMIClasses As TreeNode

#End Region

#Region " Class implementation "

    ''' <summary>
    ''' Path last confirmed in the save dialog, shared by miSave_Click and miSystemSave_Click. Each
    ''' of them copies it into the dialog before showing it and stores the chosen name back only
    ''' when the user presses OK. Cancelling therefore keeps the earlier value, and the first save
    ''' of a session starts with an empty name.
    ''' </summary>
    Protected FsLastFile As String = ""

    ''' <summary>
    ''' Initialize a collection of loaded modules
    ''' </summary>
    Protected Overridable Sub InitModules(ByVal AItems As System.Windows.Forms.ListView.ListViewItemCollection)
        ' Adds one row per module of the current process. The row text is the bare file name,
        ' followed by four sub-items in this order: full path, file version, company name and file
        ' description. Anything that reads these columns by position depends on that order.
        Dim lvw As ListViewItem

        ' The loop runs from 0 to Count - 1, so a process that reports zero modules adds no rows.
        ' The module list is read again on each line, not cached, so each column comes from a
        ' fresh read.
        For liInx As Integer = 0 To System.Diagnostics.Process.GetCurrentProcess().Modules.Count - 1
            ' GetFileName strips the folder part, e.g. "C:\App\BELNONEX.Standard.dll" gives
            ' "BELNONEX.Standard.dll". This short name is the row text, and the prefix test below
            ' checks it.
            lvw = AItems.Add(IO.Path.GetFileName(Diagnostics.Process.GetCurrentProcess().Modules(liInx).FileName))
            ' GetFullPath normalises the module path before it goes into the second column, so the
            ' full location stays visible beside the short name.
            lvw.SubItems.Add(IO.Path.GetFullPath(Diagnostics.Process.GetCurrentProcess().Modules(liInx).FileName))
            ' The next three sub-items come from the module file's version resource: file version,
            ' company name and file description, in that order.
            lvw.SubItems.Add(Diagnostics.Process.GetCurrentProcess().Modules(liInx).FileVersionInfo.FileVersion)
            lvw.SubItems.Add(Diagnostics.Process.GetCurrentProcess().Modules(liInx).FileVersionInfo.CompanyName)
            lvw.SubItems.Add(Diagnostics.Process.GetCurrentProcess().Modules(liInx).FileVersionInfo.FileDescription)
            ' Case-insensitive prefix test: IndexOf returning 0 means the name begins with
            ' "belnonex.". For example, "BELNONEX.Standard.dll" becomes bold, while "belnonexX.dll"
            ' (no dot after the prefix) and "xbelnonex.dll" (index 1) do not.
            If lvw.Text.ToLower.IndexOf("belnonex.") = 0 Then
                ' Font(prototype, style) keeps the family and size of the row's current font and
                ' changes only the style to bold. Only rows that pass the prefix test get a font
                ' of their own.
                lvw.Font = New Font(lvw.Font, FontStyle.Bold)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Initialize root node
    ''' </summary>
    Protected Overridable Sub InitWMIClasses()
        ' The tree has three levels below the root: category (lwNode), group (lwSubNode) and class
        ' leaves. Each block below points lwSubNode at a new group, so the Add calls that follow
        ' land in that group until the next reassignment. Reassigning lwNode starts a new
        ' category, and the groups after it go there.
        Dim lwNodes As TreeNodeCollection
        Dim lwNode As TreeNode
        Dim lwSubNode As TreeNode

        ' Each call creates a new root, so calling this method again replaces the previous tree
        ' instead of adding to it.
        WMIClasses = New TreeNode("Win32 Classes")
        ' Every node built here, from root to leaf, carries a plain description string in Tag.
        ' Only node Text takes part in loading and saving.
        WMIClasses.Tag = "Schema classes included in the root\cimv2 namespace."

        ' lwNodes aliases the root's child collection, so each lwNodes.Add below creates a
        ' top-level category of the final view.
        lwNodes = WMIClasses.Nodes
        ' First of three categories. Its groups follow until lwNode is reassigned for "Operating
        ' system" further down.
        lwNode = lwNodes.Add("Computer system hardware")
        lwNode.Tag = "Classes that represent hardware related objects."

        ' Group captions such as this one do not start with "Win32_", so the double-click handler
        ' and the popup menu test never treat them as queryable. Only the leaf class nodes can be
        ' loaded.
        lwSubNode = lwNode.Nodes.Add("Cooling device classes")
        ' Leaf text is used word for word as the class name in LoadWMI's SELECT query, so each
        ' caption has to match a WMI class name exactly. The prefix test ignores case, but the
        ' name still has to be one WMI resolves.
        lwSubNode.Nodes.Add("Win32_Fan").Tag = "Represents the properties of a fan device in the computer system."
        lwSubNode.Nodes.Add("Win32_HeatPipe").Tag = "Represents the properties of a heat pipe cooling device."
        lwSubNode.Nodes.Add("Win32_Refrigeration").Tag = "Represents the properties of a refrigeration device."
        lwSubNode.Nodes.Add("Win32_TemperatureProbe").Tag = "Represents the properties of a temperature sensor (electronic thermometer)."

        lwSubNode = lwNode.Nodes.Add("Input device classes")
        lwSubNode.Nodes.Add("Win32_Keyboard").Tag = "Represents a keyboard installed on a Windows system."
        lwSubNode.Nodes.Add("Win32_PointingDevice").Tag = "Represents an input device used to point to and select regions on the display of a Windows computer system."

        ' Leaves are added in listing order. Unless the tree view sorts its nodes, this is also
        ' the order in which they appear on screen.
        lwSubNode = lwNode.Nodes.Add("Mass storage classes")
        lwSubNode.Nodes.Add("Win32_AutochkSetting").Tag = "Represents the settings for the autocheck operation of a disk."
        lwSubNode.Nodes.Add("Win32_CDROMDrive").Tag = "Represents a CD-ROM drive on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_DiskDrive").Tag = "Represents a physical disk drive as seen by a computer running the Windows operating system."
        lwSubNode.Nodes.Add("Win32_FloppyDrive").Tag = "Manages the capabilities of a floppy disk drive."
        lwSubNode.Nodes.Add("Win32_PhysicalMedia").Tag = "Represents any type of documentation or storage medium."
        lwSubNode.Nodes.Add("Win32_TapeDrive").Tag = "Represents a tape drive on a Windows computer."

        ' This group is the largest in the tree. Each leaf here can be loaded and saved on its
        ' own, the same way as every other class leaf.
        lwSubNode = lwNode.Nodes.Add("Motherboard, controller, and port classes")
        lwSubNode.Nodes.Add("Win32_1394Controller").Tag = "Represents the capabilities and management of a 1394 controller."
        lwSubNode.Nodes.Add("Win32_1394ControllerDevice").Tag = "Relates the high-speed serial bus (IEEE 1394 Firewire) Controller and the CIM_LogicalDevice instance connected to it."
        lwSubNode.Nodes.Add("Win32_AllocatedResource").Tag = "Relates a logical device to a system resource."
        lwSubNode.Nodes.Add("Win32_AssociatedProcessorMemory").Tag = "Relates a processor and its cache memory."
        lwSubNode.Nodes.Add("Win32_BaseBoard").Tag = "Represents a baseboard (also known as a motherboard or system board)."
        lwSubNode.Nodes.Add("Win32_BIOS").Tag = "Represents the attributes of the computer system's basic input/output services (BIOS) that are installed on the computer."
        lwSubNode.Nodes.Add("Win32_Bus").Tag = "Represents a physical bus as seen by a Windows operating system."
        lwSubNode.Nodes.Add("Win32_CacheMemory").Tag = "Represents cache memory (internal and external) on a computer system."
        lwSubNode.Nodes.Add("Win32_ControllerHasHub").Tag = "Represents the hubs downstream from the universal serial bus (USB) controller."
        lwSubNode.Nodes.Add("Win32_DeviceBus").Tag = "Relates a system bus and a logical device using the bus."
        lwSubNode.Nodes.Add("Win32_DeviceMemoryAddress").Tag = "Represents a device memory address on a Windows system."
        lwSubNode.Nodes.Add("Win32_DeviceSettings").Tag = "Relates a logical device and a setting that can be applied to it."
        lwSubNode.Nodes.Add("Win32_DMAChannel").Tag = "Represents a direct memory access (DMA) channel on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_FloppyController").Tag = "Represents the capabilities and management capacity of a floppy disk drive controller."
        lwSubNode.Nodes.Add("Win32_IDEController").Tag = "Represents the capabilities of an Integrated Drive Electronics (IDE) controller device."
        lwSubNode.Nodes.Add("Win32_IDEControllerDevice").Tag = "Association class that relates an IDE controller and the logical device."
        lwSubNode.Nodes.Add("Win32_InfraredDevice").Tag = "Represents the capabilities and management of an infrared device."
        lwSubNode.Nodes.Add("Win32_IRQResource").Tag = "Represents an interrupt request line (IRQ) number on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_MemoryArray").Tag = "Represents the properties of the computer system memory array and mapped addresses."
        lwSubNode.Nodes.Add("Win32_MemoryArrayLocation").Tag = "Relates a logical memory array and the physical memory array upon which it exists."
        lwSubNode.Nodes.Add("Win32_MemoryDevice").Tag = "Represents the properties of a computer system's memory device along with it's associated mapped addresses."
        lwSubNode.Nodes.Add("Win32_MemoryDeviceArray").Tag = "Relates a memory device and the memory array in which it resides."
        lwSubNode.Nodes.Add("Win32_MemoryDeviceLocation").Tag = "Association class that relates a memory device and the physical memory on which it exists."
        lwSubNode.Nodes.Add("Win32_MotherboardDevice").Tag = "Represents a device that contains the central components of the Windows computer system."
        lwSubNode.Nodes.Add("Win32_OnBoardDevice").Tag = "Represents common adapter devices built into the motherboard (system board)."
        lwSubNode.Nodes.Add("Win32_ParallelPort").Tag = "Represents the properties of a parallel port on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_PCMCIAController").Tag = "Manages the capabilities of a Personal Computer Memory Card Interface Adapter (PCMCIA) controller device."
        lwSubNode.Nodes.Add("Win32_PhysicalMemory").Tag = "Represents a physical memory device located on a computer as available to the operating system."
        lwSubNode.Nodes.Add("Win32_PhysicalMemoryArray").Tag = "Represents details about the computer system's physical memory."
        lwSubNode.Nodes.Add("Win32_PhysicalMemoryLocation").Tag = "Relates an array of physical memory and its physical memory."
        lwSubNode.Nodes.Add("Win32_PNPAllocatedResource").Tag = "Represents an association between logical devices and system resources."
        lwSubNode.Nodes.Add("Win32_PNPDevice").Tag = "Relates a device (known to Configuration Manager as a PNPEntity), and the function it performs."
        lwSubNode.Nodes.Add("Win32_PNPEntity").Tag = "Represents the properties of a Plug and Play device."
        lwSubNode.Nodes.Add("Win32_PortConnector").Tag = "Represents physical connection ports, such as DB-25 pin male, Centronics, and PS/2."
        lwSubNode.Nodes.Add("Win32_PortResource").Tag = "Represents an I/O port on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_Processor").Tag = "Represents a device capable of interpreting a sequence of machine instructions on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_SCSIController").Tag = "Represents a small computer system interface (SCSI) controller on a Windows system."
        lwSubNode.Nodes.Add("Win32_SCSIControllerDevice").Tag = "Relates a SCSI controller and the logical device (disk drive) connected to it."
        lwSubNode.Nodes.Add("Win32_SerialPort").Tag = "Represents a serial port on a Windows system."
        lwSubNode.Nodes.Add("Win32_SerialPortConfiguration").Tag = "Represents the settings for data transmission on a Windows serial port."
        lwSubNode.Nodes.Add("Win32_SerialPortSetting").Tag = "Relates a serial port and its configuration settings."
        lwSubNode.Nodes.Add("Win32_SMBIOSMemory").Tag = "Represents the capabilities and management of memory-related logical devices."
        lwSubNode.Nodes.Add("Win32_SoundDevice").Tag = "Represents the properties of a sound device on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_SystemBIOS").Tag = "Relates a computer system (including data such as startup properties, time zones, boot configurations, or administrative passwords) and a system BIOS (services, languages, system management properties)."
        lwSubNode.Nodes.Add("Win32_SystemDriverPNPEntity").Tag = "Relates a Plug and Play device on the Windows computer system and the driver that supports the Plug and Play device."
        lwSubNode.Nodes.Add("Win32_SystemEnclosure").Tag = "Represents the properties associated with a physical system enclosure."
        lwSubNode.Nodes.Add("Win32_SystemMemoryResource").Tag = "Represents a system memory resource on a Windows system."
        lwSubNode.Nodes.Add("Win32_SystemSlot").Tag = "Represents physical connection points including ports, motherboard slots and peripherals, and proprietary connections points."
        lwSubNode.Nodes.Add("Win32_USBController").Tag = "Manages the capabilities of a universal serial bus (USB) controller."
        lwSubNode.Nodes.Add("Win32_USBControllerDevice").Tag = "Relates a USB controller and the CIM_LogicalDevice instances connected to it."
        lwSubNode.Nodes.Add("Win32_USBHub").Tag = "Represents the management characteristics of a USB hub."

        ' Each reassignment of lwSubNode moves the following Add calls into the new group. A leaf
        ' placed before this line stays in the previous group.
        lwSubNode = lwNode.Nodes.Add("Networking device classes")
        lwSubNode.Nodes.Add("Win32_NetworkAdapter").Tag = "Represents a network adapter on a Windows system."
        lwSubNode.Nodes.Add("Win32_NetworkAdapterConfiguration").Tag = "Represents the attributes and behaviors of a network adapter. The class is not guaranteed to be supported after the ratification of the Distributed Management Task Force (DMTF) CIM network specification."
        lwSubNode.Nodes.Add("Win32_NetworkAdapterSetting").Tag = "Relates a network adapter and its configuration settings."

        lwSubNode = lwNode.Nodes.Add("Power classes")
        lwSubNode.Nodes.Add("Win32_AssociatedBattery").Tag = "Relates a logical device and the battery it is using."
        lwSubNode.Nodes.Add("Win32_Battery").Tag = "Represents a battery connected to the computer system."
        lwSubNode.Nodes.Add("Win32_CurrentProbe").Tag = "Represents the properties of a current monitoring sensor (ammeter)."
        lwSubNode.Nodes.Add("Win32_PortableBattery").Tag = "Represents the properties of a portable battery, such as one used for a notebook computer."
        lwSubNode.Nodes.Add("Win32_PowerManagementEvent").Tag = "Represents power management events resulting from power state changes."
        lwSubNode.Nodes.Add("Win32_UninterruptiblePowerSupply").Tag = "Represents the capabilities and management capacity of an uninterruptible power supply (UPS)."
        lwSubNode.Nodes.Add("Win32_VoltageProbe").Tag = "Represents the properties of a voltage sensor (electronic voltmeter)."

        lwSubNode = lwNode.Nodes.Add("Printing classes")
        lwSubNode.Nodes.Add("Win32_DriverForDevice").Tag = "Relates a printer to a printer driver."
        lwSubNode.Nodes.Add("Win32_Printer").Tag = "Represents a device connected to a Windows computer system that is capable of reproducing a visual image on a medium."
        lwSubNode.Nodes.Add("Win32_PrinterConfiguration").Tag = "Defines the configuration for a printer device."
        lwSubNode.Nodes.Add("Win32_PrinterController").Tag = "Relates a printer and the local device to which the printer is connected."
        lwSubNode.Nodes.Add("Win32_PrinterDriver").Tag = "Represents the drivers for a Win32_Printer instance."
        lwSubNode.Nodes.Add("Win32_PrinterDriverDll").Tag = "Relates a local printer and its driver file (not the driver itself)."
        lwSubNode.Nodes.Add("Win32_PrinterSetting").Tag = "Relates a printer and its configuration settings."
        lwSubNode.Nodes.Add("Win32_PrintJob").Tag = "Represents a print job generated by a Windows application."
        lwSubNode.Nodes.Add("Win32_TCPIPPrinterPort").Tag = "Represents a TCP/IP service access point."

        lwSubNode = lwNode.Nodes.Add("Telephony classes")
        lwSubNode.Nodes.Add("Win32_POTSModem").Tag = "Represents the services and characteristics of a Plain Old Telephone Service (POTS) modem on a Windows system."
        lwSubNode.Nodes.Add("Win32_POTSModemToSerialPort").Tag = "Relates a modem and the serial port the modem uses."

        lwSubNode = lwNode.Nodes.Add("Video and monitor classes")
        lwSubNode.Nodes.Add("Win32_DesktopMonitor").Tag = "Represents the type of monitor or display device attached to the computer system."
        ' A class listed here may be one whose query fails. In that case LoadWMI's catch turns the
        ' node's children into a single "(Error: ...)" line, and the rest of the tree is not
        ' affected.
        lwSubNode.Nodes.Add("Win32_DisplayConfiguration").Tag = "Represents configuration information for the display device on a Windows system. This class is obsolete. In place of this class, use the properties in the Win32_VideoController, Win32_DesktopMonitor, and CIM_VideoControllerResolution classes."
        lwSubNode.Nodes.Add("Win32_DisplayControllerConfiguration").Tag = "Represents the video adapter configuration information of a Windows system. This class is obsolete. In place of this class, use the properties in the Win32_VideoController, Win32_DesktopMonitor, and CIM_VideoControllerResolution classes."
        lwSubNode.Nodes.Add("Win32_VideoConfiguration").Tag = "This class has been eliminated from Windows XP and later; attempts to use it will generate a fatal error. In place of this class, use the properties contained in the Win32_VideoController, Win32_DesktopMonitor, and CIM_VideoControllerResolution classes."
        lwSubNode.Nodes.Add("Win32_VideoController").Tag = "Represents the capabilities and management capacity of the video controller on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_VideoSettings").Tag = "Relates a video controller and video settings that can be applied to it."

        ' lwNode now points to the second category. Every lwSubNode group created from here until
        ' the next reassignment hangs under "Operating system", not under the hardware category.
        lwNode = lwNodes.Add("Operating system")
        lwNode.Tag = "Classes that represent operating system related objects."

        lwSubNode = lwNode.Nodes.Add("COM")
        lwSubNode.Nodes.Add("Win32_ClassicCOMApplicationClasses").Tag = "Association class. Relates a DCOM application and a COM component grouped under it."
        lwSubNode.Nodes.Add("Win32_ClassicCOMClass").Tag = "Instance class. Represents the properties of a COM component."
        lwSubNode.Nodes.Add("Win32_ClassicCOMClassSettings").Tag = "Association class. Relates a COM class and the settings used to configure instances of the COM class."
        lwSubNode.Nodes.Add("Win32_ClientApplicationSetting").Tag = "Association class. Relates an executable and a DCOM application that contains the DCOM configuration options for the executable file."
        lwSubNode.Nodes.Add("Win32_COMApplication").Tag = "Instance class. Represents a COM application."
        lwSubNode.Nodes.Add("Win32_COMApplicationClasses").Tag = "Association class. Relates a COM component and the COM application where it resides."
        lwSubNode.Nodes.Add("Win32_COMApplicationSettings").Tag = "Association class. Relates a DCOM application and its configuration settings."
        lwSubNode.Nodes.Add("Win32_COMClass").Tag = "Instance class. Represents the properties of a Component Object Model (COM) component."
        lwSubNode.Nodes.Add("Win32_ComClassAutoEmulator").Tag = "Association class. Relates a COM class and another COM class that it automatically emulates."
        lwSubNode.Nodes.Add("Win32_ComClassEmulator").Tag = "Association class. Relates two versions of a COM class."
        lwSubNode.Nodes.Add("Win32_ComponentCategory").Tag = "Instance class. Represents a component category."
        lwSubNode.Nodes.Add("Win32_COMSetting").Tag = "Instance class. Represents the settings associated with a COM component or COM application."
        lwSubNode.Nodes.Add("Win32_DCOMApplication").Tag = "Instance class. Represents the properties of a DCOM application."
        lwSubNode.Nodes.Add("Win32_DCOMApplicationAccessAllowedSetting").Tag = "Association class. Relates the Win32_DCOMApplication instance and the user security identifications (SID) that can access it."
        lwSubNode.Nodes.Add("Win32_DCOMApplicationLaunchAllowedSetting").Tag = "Association class. Relates the Win32_DCOMApplication instance and the user SIDs that can launch it."
        lwSubNode.Nodes.Add("Win32_DCOMApplicationSetting").Tag = "Instance class. Represents the settings of a DCOM application."
        lwSubNode.Nodes.Add("Win32_ImplementedCategory").Tag = "Association class. Relates a component category and the COM class using its interfaces."

        lwSubNode = lwNode.Nodes.Add("Desktop")
        lwSubNode.Nodes.Add("Win32_Desktop").Tag = "Instance class. Represents the common characteristics of a user's desktop."
        lwSubNode.Nodes.Add("Win32_Environment").Tag = "Instance class. Represents an environment or system environment setting on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_TimeZone").Tag = "Instance class. Represents the time zone information for a Windows system."
        lwSubNode.Nodes.Add("Win32_UserDesktop").Tag = "Association class. Relates a user account and desktop settings that are specific to it."

        lwSubNode = lwNode.Nodes.Add("Drivers")
        lwSubNode.Nodes.Add("Win32_DriverVXD").Tag = "Instance class. Represents a virtual device driver on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_SystemDriver").Tag = "Instance class. Represents the system driver for a base service."

        lwSubNode = lwNode.Nodes.Add("File system")
        lwSubNode.Nodes.Add("Win32_CIMLogicalDeviceCIMDataFile").Tag = "Association class. Relates logical devices and data files, indicating the driver files used by the device."
        lwSubNode.Nodes.Add("Win32_DirectorySpecification").Tag = "Instance class. Represents the directory layout for the product."
        lwSubNode.Nodes.Add("Win32_DiskDriveToDiskPartition").Tag = "Association class. Relates a disk drive and a partition existing on it."
        lwSubNode.Nodes.Add("Win32_DiskPartition").Tag = "Instance class. Represents the capabilities and management capacity of a partitioned area of a physical disk on a Windows system."
        lwSubNode.Nodes.Add("Win32_DiskQuota").Tag = "Association class. Tracks disk space usage for NTFS file system volumes."
        ' Win32_LogicalDisk has no "Instance class." or "Association class." prefix in its Tag,
        ' unlike its neighbours. The Tag text has no effect on loading, which uses only the node
        ' Text.
        lwSubNode.Nodes.Add("Win32_LogicalDisk").Tag = "Represents a data source that resolves to an actual local storage device on a Windows system."
        lwSubNode.Nodes.Add("Win32_LogicalDiskRootDirectory").Tag = "Association class. Relates a logical disk and its directory structure."
        lwSubNode.Nodes.Add("Win32_LogicalDiskToPartition").Tag = "Association class. Relates a logical disk drive and the disk partition it resides on."
        lwSubNode.Nodes.Add("Win32_MappedLogicalDisk").Tag = "Represents network storage devices that are mapped as logical disks on the computer system."
        lwSubNode.Nodes.Add("Win32_OperatingSystemAutochkSetting").Tag = "Association class. Represents the association between a CIM_ManagedSystemElement instance and the settings defined for it."
        lwSubNode.Nodes.Add("Win32_QuotaSetting").Tag = "Instance class. Contains setting information for disk quotas on a volume."
        lwSubNode.Nodes.Add("Win32_SystemPartitions").Tag = "Association class. Relates a computer system and a disk partition on that system."
        ' Win32_Volume appears again under "Storage" below, as does Win32_VolumeUserQuota. Each
        ' entry is a separate node with its own children, so loading or saving one leaves the
        ' other as it was.
        lwSubNode.Nodes.Add("Win32_Volume").Tag = "Instance class. Represents an area of storage on a hard disk."
        lwSubNode.Nodes.Add("Win32_VolumeQuota").Tag = "Association class. Relates a volume to the per volume quota settings."
        lwSubNode.Nodes.Add("Win32_VolumeQuotaSetting").Tag = "Association class. Relates disk quota settings with a specific disk volume."
        lwSubNode.Nodes.Add("Win32_VolumeUserQuota").Tag = "Association class. Relates per user quotas to quota enabled volumes."

        lwSubNode = lwNode.Nodes.Add("Job objects")
        lwSubNode.Nodes.Add("Win32_CollectionStatistics").Tag = "Association class. Relates a managed system element collection and the class representing statistical information about the collection."
        lwSubNode.Nodes.Add("Win32_LUID").Tag = "Instance class. Represents a locally unique identifier (LUID)"
        lwSubNode.Nodes.Add("Win32_LUIDandAttributes").Tag = "Instance class. Represents a LUID and its attributes."
        lwSubNode.Nodes.Add("Win32_NamedJobObject").Tag = "Instance class. Represents a kernel object that is used to group processes for the sake of controlling the life and resources of the processes within the job object."
        lwSubNode.Nodes.Add("Win32_NamedJobObjectActgInfo").Tag = "Instance class. Represents the I/O accounting information for a job object."
        lwSubNode.Nodes.Add("Win32_NamedJobObjectLimit").Tag = "Instance class. Represents an association between a job object and the job object limit settings."
        lwSubNode.Nodes.Add("Win32_NamedJobObjectLimitSetting").Tag = "Instance class. Represents the limit settings for a job object."
        lwSubNode.Nodes.Add("Win32_NamedJobObjectProcess").Tag = "Instance class. Relates a job object and the process contained in the job object."
        lwSubNode.Nodes.Add("Win32_NamedJobObjectSecLimit").Tag = "Instance class. Relates a job object and the job object security limit settings."
        lwSubNode.Nodes.Add("Win32_NamedJobObjectSecLimitSetting").Tag = "Instance class. Represents the security limit settings for a job object."
        lwSubNode.Nodes.Add("Win32_NamedJobObjectStatistics").Tag = "Instance class. Represents an association between a job object and the job object I/O accounting information class."
        lwSubNode.Nodes.Add("Win32_SIDandAttributes").Tag = "Instance class. Represents a security identifier (SID) and its attributes."
        lwSubNode.Nodes.Add("Win32_TokenGroups").Tag = "Event class. Represents information about the group SIDs in an access token."
        lwSubNode.Nodes.Add("Win32_TokenPrivileges").Tag = "Event class. Represents information about a set of privileges for an access token."

        lwSubNode = lwNode.Nodes.Add("Memory and page files")
        lwSubNode.Nodes.Add("Win32_LogicalMemoryConfiguration").Tag = "Instance class. This class is obsolete and has been replaced by the Win32_OperatingSystem class."
        lwSubNode.Nodes.Add("Win32_PageFile").Tag = "Instance class. Represents the file used for handling virtual memory file swapping on a Windows system."
        lwSubNode.Nodes.Add("Win32_PageFileElementSetting").Tag = "Association class. Relates the initial settings of a page file and the state of those setting during normal use."
        lwSubNode.Nodes.Add("Win32_PageFileSetting").Tag = "Instance class. Represents the settings of a page file."
        lwSubNode.Nodes.Add("Win32_PageFileUsage").Tag = "Instance class. Represents the file used for handling virtual memory file swapping on a Windows system."
        lwSubNode.Nodes.Add("Win32_SystemLogicalMemoryConfiguration").Tag = "Association class. This class is obsolete because the properties existing in the Win32_LogicalMemoryConfiguration class are now a part of the Win32_OperatingSystem class."

        lwSubNode = lwNode.Nodes.Add("Multimedia audio/visual")
        lwSubNode.Nodes.Add("Win32_CodecFile").Tag = "Instance class. Represents the audio or video codec installed on the computer system."

        lwSubNode = lwNode.Nodes.Add("Networking")
        lwSubNode.Nodes.Add("Win32_ActiveRoute").Tag = "Association class. Relates the current IP4 route to the persisted IP route table."
        lwSubNode.Nodes.Add("Win32_IP4PersistedRouteTable").Tag = "Instance class. Represents persisted IP routes."
        lwSubNode.Nodes.Add("Win32_IP4RouteTable").Tag = "Instance class. Represents information that governs the routing of network data packets."
        lwSubNode.Nodes.Add("Win32_IP4RouteTableEvent").Tag = "Event class. Represents IP route change events."
        lwSubNode.Nodes.Add("Win32_NetworkClient").Tag = "Instance class. Represents a network client on a Windows system."
        lwSubNode.Nodes.Add("Win32_NetworkConnection").Tag = "Instance class. Represents an active network connection in a Windows environment."
        lwSubNode.Nodes.Add("Win32_NetworkProtocol").Tag = "Instance class. Represents a protocol and its network characteristics on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_NTDomain").Tag = "Instance class. Represents a Windows NT domain."
        lwSubNode.Nodes.Add("Win32_PingStatus").Tag = "Instance class. Represents the values returned by the standard ping command."
        lwSubNode.Nodes.Add("Win32_ProtocolBinding").Tag = "Association class. Relates a system level driver, network protocol, and network adapter."

        lwSubNode = lwNode.Nodes.Add("Operating system settings")
        lwSubNode.Nodes.Add("Win32_BootConfiguration").Tag = "Instance class. Represents the boot configuration of a Windows system."
        lwSubNode.Nodes.Add("Win32_ComputerSystem").Tag = "Instance class. Represents a computer system operating in a Windows environment."
        lwSubNode.Nodes.Add("Win32_ComputerSystemProcessor").Tag = "Association class. Relates a computer system and a processor running on that system."
        lwSubNode.Nodes.Add("Win32_ComputerSystemProduct").Tag = "Instance class. Represents a product."
        lwSubNode.Nodes.Add("Win32_DependentService").Tag = "Association class. Relates two interdependent base services."
        lwSubNode.Nodes.Add("Win32_LoadOrderGroup").Tag = "Instance class. Represents a group of system services that define execution dependencies."
        lwSubNode.Nodes.Add("Win32_LoadOrderGroupServiceDependencies").Tag = "Instance class. Represents an association between a base service and a load order group that the service depends on to start running."
        lwSubNode.Nodes.Add("Win32_LoadOrderGroupServiceMembers").Tag = "Association class. Relates a load order group and a base service."
        lwSubNode.Nodes.Add("Win32_OperatingSystem").Tag = "Instance class. Represents an operating system installed on a Windows computer system."
        lwSubNode.Nodes.Add("Win32_OperatingSystemQFE").Tag = "Association class. Relates an operating system and product updates applied as represented in Win32_QuickFixEngineering."
        lwSubNode.Nodes.Add("Win32_OSRecoveryConfiguration").Tag = "Instance class. Represents the types of information that will be gathered from memory when the operating system fails."
        lwSubNode.Nodes.Add("Win32_QuickFixEngineering").Tag = "Instance class. Represents system-wide Quick Fix Engineering (QFE) or updates that have been applied to the current operating system."
        lwSubNode.Nodes.Add("Win32_StartupCommand").Tag = "Instance class. Represents a command that runs automatically when a user logs onto the computer system."
        lwSubNode.Nodes.Add("Win32_SystemBootConfiguration").Tag = "Association class. Relates a computer system and its boot configuration."
        lwSubNode.Nodes.Add("Win32_SystemDesktop").Tag = "Association class. Relates a computer system and its desktop configuration."
        lwSubNode.Nodes.Add("Win32_SystemDevices").Tag = "Association class. Relates a computer system and a logical device installed on that system."
        lwSubNode.Nodes.Add("Win32_SystemLoadOrderGroups").Tag = "Association class. Relates a computer system and a load order group."
        lwSubNode.Nodes.Add("Win32_SystemNetworkConnections").Tag = "Association class. Relates a network connection and the computer system on which it resides."
        lwSubNode.Nodes.Add("Win32_SystemOperatingSystem").Tag = "Association class. Relates a computer system and its operating system."
        lwSubNode.Nodes.Add("Win32_SystemProcesses").Tag = "Association class. Relates a computer system and a process running on that system."
        lwSubNode.Nodes.Add("Win32_SystemProgramGroups").Tag = "Association class. Relates a computer system and a logical program group."
        lwSubNode.Nodes.Add("Win32_SystemResources").Tag = "Association class. Relates a system resource and the computer system it resides on."
        lwSubNode.Nodes.Add("Win32_SystemServices").Tag = "Association class. Relates a computer system and a service program that exists on the system."
        lwSubNode.Nodes.Add("Win32_SystemSetting").Tag = "Association class. Relates a computer system and a general setting on that system."
        lwSubNode.Nodes.Add("Win32_SystemSystemDriver").Tag = "Association class. Relates a computer system and a system driver running on that computer system."
        lwSubNode.Nodes.Add("Win32_SystemTimeZone").Tag = "Association class. Relates a computer system and a time zone."
        lwSubNode.Nodes.Add("Win32_SystemUsers").Tag = "Association class. Relates a computer system and a user account on that system."

        lwSubNode = lwNode.Nodes.Add("Processes")
        lwSubNode.Nodes.Add("Win32_Process").Tag = "Instance class. Represents a sequence of events on a Windows system."
        lwSubNode.Nodes.Add("Win32_ProcessStartup").Tag = "Instance class. Represents the startup configuration of a Windows process."
        lwSubNode.Nodes.Add("Win32_Thread").Tag = "Instance class. Represents a thread of execution."

        lwSubNode = lwNode.Nodes.Add("Registry")
        lwSubNode.Nodes.Add("Win32_Registry").Tag = "Instance class. Represents the system registry on a Windows computer system."

        lwSubNode = lwNode.Nodes.Add("Scheduler jobs")
        lwSubNode.Nodes.Add("Win32_CurrentTime").Tag = "Instance class. Represents an instance in time as component seconds, minutes, day of the week, and so on."
        lwSubNode.Nodes.Add("Win32_ScheduledJob").Tag = "Instance class. Represents a job scheduled using the Windows NT schedule service."

        lwSubNode = lwNode.Nodes.Add("Security")
        lwSubNode.Nodes.Add("Win32_AccountSID").Tag = "Association class. Relates a security account instance with a security descriptor instance."
        lwSubNode.Nodes.Add("Win32_ACE").Tag = "Instance class. Represents an access control entry (ACE)."
        lwSubNode.Nodes.Add("Win32_LogicalFileAccess").Tag = "Association class. Relates the security settings of a file/directory and one member of its discretionary access control list (DACL)."
        lwSubNode.Nodes.Add("Win32_LogicalFileAuditing").Tag = "Association class. Relates the security settings of a file/directory one member of its system access control list (SACL)."
        lwSubNode.Nodes.Add("Win32_LogicalFileGroup").Tag = "Association class. Relates the security settings of a file/directory and its group."
        lwSubNode.Nodes.Add("Win32_LogicalFileOwner").Tag = "Association class. Relates the security settings of a file/directory and its owner."
        lwSubNode.Nodes.Add("Win32_LogicalFileSecuritySetting").Tag = "Instance class. Represents security settings for a logical file."
        lwSubNode.Nodes.Add("Win32_LogicalShareAccess").Tag = "Association class. Relates the security settings of a share and one member of its DACL."
        lwSubNode.Nodes.Add("Win32_LogicalShareAuditing").Tag = "Association class. Relates the security settings of a share and one member of its SACL."
        lwSubNode.Nodes.Add("Win32_LogicalShareSecuritySetting").Tag = "Instance class. Represents security settings for a logical file."
        lwSubNode.Nodes.Add("Win32_PrivilegesStatus").Tag = "Instance class. Represents information about privileges required to complete an operation."
        lwSubNode.Nodes.Add("Win32_SecurityDescriptor").Tag = "Instance class. Represents a structural representation of a SECURITY_DESCRIPTOR."
        lwSubNode.Nodes.Add("Win32_SecuritySetting").Tag = "Instance class. Represents security settings for a managed element."
        lwSubNode.Nodes.Add("Win32_SecuritySettingAccess").Tag = "Instance class. Represents the rights granted and denied to a trustee for a given object."
        lwSubNode.Nodes.Add("Win32_SecuritySettingAuditing").Tag = "Instance class. Represents the auditing for a given trustee on a given object."
        lwSubNode.Nodes.Add("Win32_SecuritySettingGroup").Tag = "Association class. Relates the security of an object and its group."
        lwSubNode.Nodes.Add("Win32_SecuritySettingOfLogicalFile").Tag = "Instance class. Represents security settings of a file or directory object."
        lwSubNode.Nodes.Add("Win32_SecuritySettingOfLogicalShare").Tag = "Instance class. Represents security settings of a share object."
        lwSubNode.Nodes.Add("Win32_SecuritySettingOfObject").Tag = "Association class. Relates an object to its security settings."
        lwSubNode.Nodes.Add("Win32_SecuritySettingOwner").Tag = "Association class. Relates the security settings of an object and its owner."
        lwSubNode.Nodes.Add("Win32_SID").Tag = "Instance class. Represents an arbitrary SID."
        lwSubNode.Nodes.Add("Win32_Trustee").Tag = "Instance class. Represents a trustee."

        lwSubNode = lwNode.Nodes.Add("Services")
        lwSubNode.Nodes.Add("Win32_BaseService").Tag = "Instance class. Represents executable objects that are installed in a registry database maintained by the Service Control Manager."
        lwSubNode.Nodes.Add("Win32_Service").Tag = "Instance class. Represents a service on a Windows computer system."

        lwSubNode = lwNode.Nodes.Add("Shares")
        lwSubNode.Nodes.Add("Win32_DFSNode").Tag = "Association class. Represents a root or junction node of a domain-based or stand-alone distributed file system (DFS)."
        lwSubNode.Nodes.Add("Win32_DFSNodeTarget").Tag = "Association class. Represents the relationship of a DFS node to one of its targets."
        lwSubNode.Nodes.Add("Win32_DFSTarget").Tag = "Association class. Represents the target of a DFS node."
        lwSubNode.Nodes.Add("Win32_ServerConnection").Tag = "Instance class. Represents the connections made from a remote computer to a shared resource on the local computer."
        lwSubNode.Nodes.Add("Win32_ServerSession").Tag = "Instance class. Represents the sessions that are established with the local computer by users on a remote computer."
        lwSubNode.Nodes.Add("Win32_ConnectionShare").Tag = "Association class. Relates a shared resource on the computer and the connection made to the shared resource."
        lwSubNode.Nodes.Add("Win32_PrinterShare").Tag = "Association class. Relates a local printer and the share that represents it as it is viewed over a network."
        lwSubNode.Nodes.Add("Win32_SessionConnection").Tag = "Association class. Represents an association between a session established with the local server by a user on a remote machine, and the connections that depend on the session."
        lwSubNode.Nodes.Add("Win32_SessionProcess").Tag = "Association class. Represents an association between a logon session and the processes associated with that session."
        lwSubNode.Nodes.Add("Win32_ShareToDirectory").Tag = "Association class. Relates a shared resource on the computer system and the directory to which it is mapped."
        lwSubNode.Nodes.Add("Win32_Share").Tag = "Instance class. Represents a shared resource on a Windows system."

        lwSubNode = lwNode.Nodes.Add("Start menu")
        lwSubNode.Nodes.Add("Win32_LogicalProgramGroup").Tag = "Instance class. Represents a program group in a Windows system."
        lwSubNode.Nodes.Add("Win32_LogicalProgramGroupDirectory").Tag = "Association class. Relates logical program groups (groupings in the Start menu), and the file directories in which they are stored."
        lwSubNode.Nodes.Add("Win32_LogicalProgramGroupItem").Tag = "Instance class. Represents an element contained by a Win32_ProgramGroup instance, that is not itself another Win32_ProgramGroup instance."
        lwSubNode.Nodes.Add("Win32_LogicalProgramGroupItemDataFile").Tag = "Association class. Relates the program group items of the Start menu, and the files in which they are stored."
        lwSubNode.Nodes.Add("Win32_ProgramGroup").Tag = "Instance class. Deprecated. Represents a program group in a Windows computer system. This class has been deprecated in favor of the Win32_LogicalProgramGroup class."
        lwSubNode.Nodes.Add("Win32_ProgramGroupContents").Tag = "Association class. Relates a program group order and an individual program group or item contained in it."
        lwSubNode.Nodes.Add("Win32_ProgramGroupOrItem").Tag = "Instance class. Represents a logical grouping of programs on the user's Start|Programs menu."

        lwSubNode = lwNode.Nodes.Add("Storage")
        lwSubNode.Nodes.Add("Win32_ShadowBy").Tag = "Association class. Represents the association between a chadow copy and the provider that creates the shadow copy."
        lwSubNode.Nodes.Add("Win32_ShadowContext").Tag = "Association class. Specifies how a shadow copy is to be created, queried, or deleted."
        lwSubNode.Nodes.Add("Win32_ShadowCopy").Tag = "Instance class. Represents a duplicate copy of the original volume at a previous time."
        lwSubNode.Nodes.Add("Win32_ShadowDiffVolumeSupport").Tag = "Association class. Represents an association between a shdaow copy provider and a storage volume."
        lwSubNode.Nodes.Add("Win32_ShadowFor").Tag = "Association class. Represents an association between a shadow copy and the volume for which the shadow copy is created."
        lwSubNode.Nodes.Add("Win32_ShadowOn").Tag = "Association class. Represents an association between a shadow copy and where the differential data is written."
        lwSubNode.Nodes.Add("Win32_ShadowProvider").Tag = "Association class. Represents a component that creates and represents volume shadow copies."
        lwSubNode.Nodes.Add("Win32_ShadowStorage").Tag = "Association class. Represents an association between a shadow copy and where the differential data is written."
        lwSubNode.Nodes.Add("Win32_ShadowVolumeSupport").Tag = "Association class. Represents an assocation between a shadow copy provider with a supported volume."
        ' Second node for Win32_Volume. It runs the same query as the entry under "File system"
        ' but keeps its own results.
        lwSubNode.Nodes.Add("Win32_Volume").Tag = "Instance class. Represents an area of storage on a hard disk."
        lwSubNode.Nodes.Add("Win32_VolumeUserQuota").Tag = "Association class. Represents a volume to the per volume quota settings."

        lwSubNode = lwNode.Nodes.Add("Users")
        lwSubNode.Nodes.Add("Win32_Account").Tag = "Instance class. Represents information about user accounts and group accounts known to the Windows system."
        lwSubNode.Nodes.Add("Win32_Group").Tag = "Instance class. Represents data about a group account."
        lwSubNode.Nodes.Add("Win32_GroupInDomain").Tag = "Association class. Identifies the group accounts associated with a Windows NT domain."
        lwSubNode.Nodes.Add("Win32_GroupUser").Tag = "Association class. Relates a group and an account that is a member of that group."
        lwSubNode.Nodes.Add("Win32_LogonSession").Tag = "Instance class. Describes the logon session or sessions associated with a user logged on to Windows NT or Windows 2000."
        lwSubNode.Nodes.Add("Win32_LogonSessionMappedDisk").Tag = "Instance class. Represents the mapped logical disks associated with the session."
        lwSubNode.Nodes.Add("Win32_NetworkLoginProfile").Tag = "Instance class. Represents the network login information of a specific user on a Windows system."
        lwSubNode.Nodes.Add("Win32_SystemAccount").Tag = "Instance class. Represents a system account."
        lwSubNode.Nodes.Add("Win32_UserAccount").Tag = "Instance class. Represents information about a user account on a Windows system."
        lwSubNode.Nodes.Add("Win32_UserInDomain").Tag = "Association class. Relates a user account and a Windows NT domain."

        lwSubNode = lwNode.Nodes.Add("Windows NT event log")
        lwSubNode.Nodes.Add("Win32_NTEventlogFile").Tag = "Instance class. Represents data stored in a Windows NT/Windows 2000 log file."
        lwSubNode.Nodes.Add("Win32_NTLogEvent").Tag = "Instance class. Represents Windows NT/Windows 2000 events."
        lwSubNode.Nodes.Add("Win32_NTLogEventComputer").Tag = "Association class. Relates instances of Win32_NTLogEvent and Win32_ComputerSystem."
        lwSubNode.Nodes.Add("Win32_NTLogEventLog").Tag = "Association class. Relates instances of Win32_NTLogEvent and Win32_NTEventlogFile classes."
        lwSubNode.Nodes.Add("Win32_NTLogEventUser").Tag = "Association class. Relates instances of Win32_NTLogEvent and Win32_UserAccount."

        lwSubNode = lwNode.Nodes.Add("Windows Product Activation")
        lwSubNode.Nodes.Add("Win32_ComputerSystemWindowsProductActivationSetting").Tag = "Association class. Relates instances of Win32_ComputerSystem and Win32_WindowsProductActivation."
        lwSubNode.Nodes.Add("Win32_Proxy").Tag = "Instance class. Contains properties and methods to query and configure an Internet connection related to WPA."
        lwSubNode.Nodes.Add("Win32_WindowsProductActivation").Tag = "Instance class. Contains properties and methods related to WPA."

        ' Third and last category, with two groups. The whole tree is complete once this block
        ' ends, and the Load handler then moves the three categories into tvwWMI.
        lwNode = lwNodes.Add("WMI service management")
        lwNode.Tag = "Classes used to manage WMI."
        lwSubNode = lwNode.Nodes.Add("WMI configuration classes")
        ' Shown as a loadable leaf like every other "Win32_" node. Whatever the query returns, or
        ' the error it raises, ends up as this node's children.
        lwSubNode.Nodes.Add("Win32_MethodParameterClass").Tag = "Abstract, base class that implements method parameters derived from this class."
        lwSubNode = lwNode.Nodes.Add("WMI management classes")
        lwSubNode.Nodes.Add("Win32_WMISetting").Tag = "Contains the operational parameters for the WMI service."
        lwSubNode.Nodes.Add("Win32_WMIElementSetting").Tag = "Association between a service running in the Windows system, and the WMI settings it can use."

    End Sub

    ''' <summary>
    ''' Initialize a collection of system properties
    ''' </summary>
    Protected Overridable Sub InitSystemInfo(ByVal AItems As System.Windows.Forms.ListView.ListViewItemCollection)
        ' Each statement adds one row: the row text is the SystemInformation property name and the
        ' single sub-item is its value as text. This gives the two columns that miSystemSave_Click
        ' writes as "name = value". Rows appear in the order listed here, and nothing clears the
        ' list first; the Load handler clears lvwSystem before calling this method.
        lvwSystem.Items.Add("ArrangeDirection").SubItems.Add(System.Windows.Forms.SystemInformation.ArrangeDirection.ToString())
        lvwSystem.Items.Add("ArrangeStartingPosition").SubItems.Add(System.Windows.Forms.SystemInformation.ArrangeStartingPosition.ToString())
        lvwSystem.Items.Add("BootMode").SubItems.Add(System.Windows.Forms.SystemInformation.BootMode.ToString())
        lvwSystem.Items.Add("Border3DSize").SubItems.Add(System.Windows.Forms.SystemInformation.Border3DSize.ToString())
        lvwSystem.Items.Add("BorderSize").SubItems.Add(System.Windows.Forms.SystemInformation.BorderSize.ToString())
        lvwSystem.Items.Add("CaptionButtonSize").SubItems.Add(System.Windows.Forms.SystemInformation.CaptionButtonSize.ToString())
        lvwSystem.Items.Add("CaptionHeight").SubItems.Add(System.Windows.Forms.SystemInformation.CaptionHeight.ToString())
        ' ComputerName is already a string, so ToString returns it unchanged. The call only keeps
        ' every line in the same form.
        lvwSystem.Items.Add("ComputerName").SubItems.Add(System.Windows.Forms.SystemInformation.ComputerName.ToString())
        lvwSystem.Items.Add("CursorSize").SubItems.Add(System.Windows.Forms.SystemInformation.CursorSize.ToString())
        ' Boolean properties print as "True" or "False", which is also how they end up in a saved
        ' file.
        lvwSystem.Items.Add("DbcsEnabled").SubItems.Add(System.Windows.Forms.SystemInformation.DbcsEnabled.ToString())
        lvwSystem.Items.Add("DebugOS").SubItems.Add(System.Windows.Forms.SystemInformation.DebugOS.ToString())
        lvwSystem.Items.Add("DoubleClickSize").SubItems.Add(System.Windows.Forms.SystemInformation.DoubleClickSize.ToString())
        lvwSystem.Items.Add("DoubleClickTime").SubItems.Add(System.Windows.Forms.SystemInformation.DoubleClickTime.ToString())
        lvwSystem.Items.Add("DragFullWindows").SubItems.Add(System.Windows.Forms.SystemInformation.DragFullWindows.ToString())
        lvwSystem.Items.Add("DragSize").SubItems.Add(System.Windows.Forms.SystemInformation.DragSize.ToString())
        lvwSystem.Items.Add("FixedFrameBorderSize").SubItems.Add(System.Windows.Forms.SystemInformation.FixedFrameBorderSize.ToString())
        lvwSystem.Items.Add("FrameBorderSize").SubItems.Add(System.Windows.Forms.SystemInformation.FrameBorderSize.ToString())
        lvwSystem.Items.Add("HighContrast").SubItems.Add(System.Windows.Forms.SystemInformation.HighContrast.ToString())
        lvwSystem.Items.Add("HorizontalScrollBarArrowWidth").SubItems.Add(System.Windows.Forms.SystemInformation.HorizontalScrollBarArrowWidth.ToString())
        lvwSystem.Items.Add("HorizontalScrollBarHeight").SubItems.Add(System.Windows.Forms.SystemInformation.HorizontalScrollBarHeight.ToString())
        lvwSystem.Items.Add("HorizontalScrollBarThumbWidth").SubItems.Add(System.Windows.Forms.SystemInformation.HorizontalScrollBarThumbWidth.ToString())
        ' Size values print in .NET's Size format, e.g. an icon size of 32 by 32 shows as
        ' "{Width=32, Height=32}".
        lvwSystem.Items.Add("IconSize").SubItems.Add(System.Windows.Forms.SystemInformation.IconSize.ToString())
        lvwSystem.Items.Add("IconSpacingSize").SubItems.Add(System.Windows.Forms.SystemInformation.IconSpacingSize.ToString())
        lvwSystem.Items.Add("KanjiWindowHeight").SubItems.Add(System.Windows.Forms.SystemInformation.KanjiWindowHeight.ToString())
        lvwSystem.Items.Add("MaxWindowTrackSize").SubItems.Add(System.Windows.Forms.SystemInformation.MaxWindowTrackSize.ToString())
        lvwSystem.Items.Add("MenuButtonSize").SubItems.Add(System.Windows.Forms.SystemInformation.MenuButtonSize.ToString())
        lvwSystem.Items.Add("MenuCheckSize").SubItems.Add(System.Windows.Forms.SystemInformation.MenuCheckSize.ToString())
        ' Font.ToString gives a bracketed description of name, size and units, not just the font
        ' name, so this cell is longer than the others.
        lvwSystem.Items.Add("MenuFont").SubItems.Add(System.Windows.Forms.SystemInformation.MenuFont.ToString())
        lvwSystem.Items.Add("MenuHeight").SubItems.Add(System.Windows.Forms.SystemInformation.MenuHeight.ToString())
        lvwSystem.Items.Add("MidEastEnabled").SubItems.Add(System.Windows.Forms.SystemInformation.MidEastEnabled.ToString())
        lvwSystem.Items.Add("MinimizedWindowSize").SubItems.Add(System.Windows.Forms.SystemInformation.MinimizedWindowSize.ToString())
        lvwSystem.Items.Add("MinimizedWindowSpacingSize").SubItems.Add(System.Windows.Forms.SystemInformation.MinimizedWindowSpacingSize.ToString())
        lvwSystem.Items.Add("MinimumWindowSize").SubItems.Add(System.Windows.Forms.SystemInformation.MinimumWindowSize.ToString())
        lvwSystem.Items.Add("MinWindowTrackSize").SubItems.Add(System.Windows.Forms.SystemInformation.MinWindowTrackSize.ToString())
        ' Integer properties such as MonitorCount print as plain numbers, e.g. "2" on a machine
        ' with two displays.
        lvwSystem.Items.Add("MonitorCount").SubItems.Add(System.Windows.Forms.SystemInformation.MonitorCount.ToString())
        lvwSystem.Items.Add("MonitorsSameDisplayFormat").SubItems.Add(System.Windows.Forms.SystemInformation.MonitorsSameDisplayFormat.ToString())
        lvwSystem.Items.Add("MouseButtons").SubItems.Add(System.Windows.Forms.SystemInformation.MouseButtons.ToString())
        lvwSystem.Items.Add("MouseButtonsSwapped").SubItems.Add(System.Windows.Forms.SystemInformation.MouseButtonsSwapped.ToString())
        lvwSystem.Items.Add("MousePresent").SubItems.Add(System.Windows.Forms.SystemInformation.MousePresent.ToString())
        lvwSystem.Items.Add("MouseWheelPresent").SubItems.Add(System.Windows.Forms.SystemInformation.MouseWheelPresent.ToString())
        lvwSystem.Items.Add("MouseWheelScrollLines").SubItems.Add(System.Windows.Forms.SystemInformation.MouseWheelScrollLines.ToString())
        lvwSystem.Items.Add("NativeMouseWheelSupport").SubItems.Add(System.Windows.Forms.SystemInformation.NativeMouseWheelSupport.ToString())
        lvwSystem.Items.Add("Network").SubItems.Add(System.Windows.Forms.SystemInformation.Network.ToString())
        lvwSystem.Items.Add("PenWindows").SubItems.Add(System.Windows.Forms.SystemInformation.PenWindows.ToString())
        lvwSystem.Items.Add("PrimaryMonitorMaximizedWindowSize").SubItems.Add(System.Windows.Forms.SystemInformation.PrimaryMonitorMaximizedWindowSize.ToString())
        lvwSystem.Items.Add("PrimaryMonitorSize").SubItems.Add(System.Windows.Forms.SystemInformation.PrimaryMonitorSize.ToString())
        lvwSystem.Items.Add("RightAlignedMenus").SubItems.Add(System.Windows.Forms.SystemInformation.RightAlignedMenus.ToString())
        lvwSystem.Items.Add("Secure").SubItems.Add(System.Windows.Forms.SystemInformation.Secure.ToString())
        lvwSystem.Items.Add("ShowSounds").SubItems.Add(System.Windows.Forms.SystemInformation.ShowSounds.ToString())
        lvwSystem.Items.Add("SmallIconSize").SubItems.Add(System.Windows.Forms.SystemInformation.SmallIconSize.ToString())
        lvwSystem.Items.Add("ToolWindowCaptionButtonSize").SubItems.Add(System.Windows.Forms.SystemInformation.ToolWindowCaptionButtonSize.ToString())
        lvwSystem.Items.Add("ToolWindowCaptionHeight").SubItems.Add(System.Windows.Forms.SystemInformation.ToolWindowCaptionHeight.ToString())
        lvwSystem.Items.Add("UserDomainName").SubItems.Add(System.Windows.Forms.SystemInformation.UserDomainName.ToString())
        lvwSystem.Items.Add("UserInteractive").SubItems.Add(System.Windows.Forms.SystemInformation.UserInteractive.ToString())
        lvwSystem.Items.Add("UserName").SubItems.Add(System.Windows.Forms.SystemInformation.UserName.ToString())
        lvwSystem.Items.Add("VerticalScrollBarArrowHeight").SubItems.Add(System.Windows.Forms.SystemInformation.VerticalScrollBarArrowHeight.ToString())
        lvwSystem.Items.Add("VerticalScrollBarThumbHeight").SubItems.Add(System.Windows.Forms.SystemInformation.VerticalScrollBarThumbHeight.ToString())
        lvwSystem.Items.Add("VerticalScrollBarWidth").SubItems.Add(System.Windows.Forms.SystemInformation.VerticalScrollBarWidth.ToString())
        ' Rectangle values print with position and size, e.g. "{X=0,Y=0,Width=1920,Height=1080}"
        ' for a single full-HD screen at the origin.
        lvwSystem.Items.Add("VirtualScreen").SubItems.Add(System.Windows.Forms.SystemInformation.VirtualScreen.ToString())
        lvwSystem.Items.Add("WorkingArea").SubItems.Add(System.Windows.Forms.SystemInformation.WorkingArea.ToString())
    End Sub

    ''' <summary>
    ''' Load WMI class into the passed collection
    ''' </summary>
    Protected Overridable Sub LoadWMI(ByVal ANodes As TreeNodeCollection, ByVal AsWMIClass As String)
        ' Replaces the children of ANodes with one node per instance of the WMI class AsWMIClass,
        ' and under each instance one "Property = value" line per property. Outcomes: instances
        ' found, an "(no objects found)" marker, or a single error line. The caller passes the
        ' selected node's Nodes and its Text, so the class name is whatever the tree shows.
        Dim lwObject As ManagementObject

        Dim lwNode As TreeNode
        Dim lsValue As String

        Try
            ' The class name is concatenated into the query as it is, e.g. "Win32_Fan" gives
            ' "SELECT * FROM Win32_Fan". Any text that is not a valid class name makes the query
            ' fail, and the catch handles that.
            Dim lwSearch As New ManagementObjectSearcher("SELECT * FROM " & AsWMIClass)
            ' Starts at 1 and goes up once per instance, so it doubles as the label for instances
            ' without a name and as an "anything found" flag. With two instances it ends at 3;
            ' with none it stays at 1.
            Dim liCounter As Integer = 1

            ' Clearing first means a reload replaces earlier results instead of adding to them.
            ANodes.Clear()
            ' With System.Management's default options, errors may not show until the collection
            ' is enumerated. Child nodes may therefore already exist when an exception is raised,
            ' which is why the catch clears again.
            Dim lwObjects As ManagementObjectCollection = lwSearch.Get()
            For Each lwObject In lwObjects
                ' An instance whose Name value is null gets the running counter as its caption,
                ' e.g. the third instance shows as "3". Instances with equal names each get their
                ' own node.
                If Not IsNothing(lwObject.Item("Name")) Then
                    lwNode = ANodes.Add(lwObject.Item("Name").ToString)
                Else
                    lwNode = ANodes.Add(liCounter.ToString)
                End If

                ' Properties are listed in the order System.Management returns them, one child
                ' line each, so the node's children mirror the full property set of the instance.
                For Each lwProperty As System.Management.PropertyData In lwObject.Properties
                    ' A null value gets the visible placeholder "<Nothing>", so the line is never
                    ' left without a value and ToString is never called on Nothing.
                    If IsNothing(lwProperty.Value) Then
                        lsValue = "<Nothing>"
                    Else
                        ' ToString is used as it is. Scalars print their value, while array-valued
                        ' properties print the array's type name, e.g. "System.String[]", not
                        ' their elements.
                        lsValue = lwProperty.Value.ToString
                    End If

                    ' Lines take the form "Name = value", e.g. "Status = OK". SaveNodes writes
                    ' these captions to disk unchanged.
                    lwNode.Nodes.Add(lwProperty.Name & " = " & lsValue)
                Next

                liCounter += 1
                ' Each instance is disposed as soon as its lines are built; the tree keeps only
                ' the captions, not the objects.
                lwObject.Dispose()
            Next
            lwObjects.Dispose()
            lwSearch.Dispose()
            ' The counter stays at 1 only when the loop ran zero times. The marker node then
            ' replaces an empty branch, so double-clicking a class with no instances still shows a
            ' visible result.
            If liCounter = 1 Then
                ANodes.Add("(no objects found)")
            End If
        Catch lwException As Exception
            ' Any failure, during the query or while building nodes, throws away partial results
            ' and leaves exactly one child, e.g. "(Error: Invalid class)". The message is trimmed
            ' so trailing line breaks do not appear in the caption.
            ANodes.Clear()
            ANodes.Add("(Error: " & lwException.Message.Trim & ")")
        End Try
    End Sub

    ''' <summary>
    ''' Save node information to specified writer
    ''' </summary>
    Protected Overridable Sub SaveNodes(ByVal AWriter As IO.StreamWriter, ByVal ANodes As TreeNodeCollection, ByVal AiIndentation As Integer)
        Dim lwNode As TreeNode
        ' Two spaces per level: PadLeft on an empty string gives AiIndentation * 2 spaces, so
        ' level 0 has no indent and level 2 has four spaces.
        Dim lsIndentation As String = "".PadLeft(AiIndentation * 2)
        ' Walks the collection in display order, writing each caption on its own line before
        ' descending into that node's children. The output is therefore a depth-first outline of
        ' the branch.
        For Each lwNode In ANodes
            AWriter.WriteLine(lsIndentation & lwNode.Text)
            ' GetNodeCount(False) counts direct children only. The recursion stops at leaves, and
            ' each deeper call adds one indent level, e.g. a class line, then "  instance", then "
            ' Property = value".
            If lwNode.GetNodeCount(False) > 0 Then
                SaveNodes(AWriter, lwNode.Nodes, AiIndentation + 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Load information for system and WMI
    ''' </summary>
    Protected Overridable Sub ClsFrmSystem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The busy notice goes up before the three views are filled and comes down in Finally, so
        ' it is hidden even when one of the steps throws.
        ClsBusy.Show("Loading system information, please wait...", "Loading")
        Try
            Dim lwNode As TreeNode

            ' The system list is cleared before it is filled, so reloading the form does not
            ' duplicate its rows. BeginUpdate and EndUpdate around the fill let the control redraw
            ' once instead of after every row.
            lvwSystem.Items.Clear()
            lvwSystem.BeginUpdate()
            InitSystemInfo(lvwSystem.Items)
            lvwSystem.EndUpdate()

            ' InitWMIClasses has to run before the loop below, because the loop reads
            ' WMIClasses.Nodes, which only holds the new categories after that call.
            tvwWMI.Nodes.Clear()
            tvwWMI.BeginUpdate()
            InitWMIClasses()
            ' Only the root's direct children, the three categories, become top-level nodes of
            ' tvwWMI. The root node itself is never placed in the view.
            For Each lwNode In WMIClasses.Nodes
                tvwWMI.Nodes.Add(lwNode)
            Next
            tvwWMI.EndUpdate()

            ' The module rows are added inside BeginUpdate and EndUpdate for the same
            ' single-redraw reason as the other two views.
            lvwModules.BeginUpdate()
            InitModules(lvwModules.Items)
            lvwModules.EndUpdate()
        Finally
            ClsBusy.Hide()
        End Try
    End Sub

    ''' <summary>
    ''' Start the Microsoft information utility
    ''' </summary>
    Protected Overridable Sub miMSInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miMSInfo.Click
        Dim lsApplication As String
        ' GetValue returns the default "" when the Path value is absent and Nothing when the key
        ' is absent; Convert.ToString makes both an empty string.
        lsApplication = System.Convert.ToString(Registry.GetValue(Registry.LocalMachine.Name & "\SOFTWARE\Microsoft\Shared Tools\MSINFO", "Path", ""))
        ' File.Exists returns False for an empty string as well as for a missing file. When the
        ' registry entry is absent, the message therefore shows empty quotes, "Could not start
        ' ''".
        If System.IO.File.Exists(lsApplication) Then
            ' Process.Start launches the program on its own; this handler does not wait for it or
            ' keep a reference to it.
            System.Diagnostics.Process.Start(lsApplication)
        Else
            MessageBox.Show(String.Format("Could not start '{0}'", lsApplication), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' (Re)load node information
    ''' </summary>
    Protected Overridable Sub tvwWMI_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvwWMI.DoubleClick, miLoad.Click
        ' Reacts to both a double-click and the Load menu item. It loads only when a node is
        ' selected and its caption starts with "WIN32_", compared after ToUpper so "Win32_Fan"
        ' matches. Group captions and "Property = value" lines are skipped.
        If Not IsNothing(tvwWMI.SelectedNode) AndAlso (tvwWMI.SelectedNode.Text.ToUpper.StartsWith("WIN32_")) Then
            ClsBusy.Show("Loading information, please wait...", "Loading")
            Try
                tvwWMI.BeginUpdate()
                ' The node's own caption is passed as the class name, and its child collection is
                ' what LoadWMI clears and refills. Running it again on the same node therefore
                ' replaces the earlier results.
                LoadWMI(tvwWMI.SelectedNode.Nodes, tvwWMI.SelectedNode.Text)
                ' Expanding after the load shows the new instance nodes straight away. EndUpdate
                ' then lets the tree redraw once for the whole change.
                tvwWMI.SelectedNode.Expand()
                tvwWMI.EndUpdate()
            Finally
                ClsBusy.Hide()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Save information to text file
    ''' </summary>
    Protected Overridable Sub miSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSave.Click
        ' Without a selected node there is nothing to write, and the dialog is not opened. The
        ' popup handler disables this item in that case as well.
        If Not IsNothing(tvwWMI.SelectedNode) Then
            ' Pre-filling with FsLastFile lets a repeated save offer the previous path. The path
            ' is stored only after OK, so a cancelled dialog does not change it.
            dlgSaveFile.FileName = FsLastFile
            If (dlgSaveFile.ShowDialog() = DialogResult.OK) Then
                FsLastFile = dlgSaveFile.FileName
                ' StreamWriter(path) creates the file or overwrites it rather than appending to
                ' it. The output is the selected node's children, not the selected node's own
                ' caption, starting at indent level 0.
                Using lwWriter As New System.IO.StreamWriter(dlgSaveFile.FileName)
                    SaveNodes(lwWriter, tvwWMI.SelectedNode.Nodes, 0)
                    ' End Using closes the file, also after a write error, and flushes the
                    ' buffered lines. Until it runs, the file may hold only part of the output.
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prepare the popup menu
    ''' </summary>
    Protected Overridable Sub mnuWMIClass_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWMIClass.Popup
        ' Uses the same test as the load handler, so the Load item is enabled exactly when a load
        ' would run: a selected node whose caption starts with "WIN32_".
        miLoad.Enabled = (Not IsNothing(tvwWMI.SelectedNode)) AndAlso (tvwWMI.SelectedNode.Text.ToUpper.StartsWith("WIN32_"))
        ' Save is offered for any selected node, including category and group nodes. Saving one of
        ' those writes its whole branch of captions, with loaded instance lines nested under their
        ' classes.
        miSave.Enabled = (Not IsNothing(tvwWMI.SelectedNode))
    End Sub

    ''' <summary>
    ''' Save system information to a text file
    ''' </summary>
    Protected Overridable Sub miSystemSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSystemSave.Click
        ' Uses the same FsLastFile pre-fill and OK-only update as the tree save, so both commands
        ' offer the most recently chosen path.
        dlgSaveFile.FileName = FsLastFile
        If (dlgSaveFile.ShowDialog() = DialogResult.OK) Then
            FsLastFile = dlgSaveFile.FileName

            ' Like the tree save, this overwrites any existing file at the chosen path. The Using
            ' block closes the file even when a write throws.
            Using lwWriter As New System.IO.StreamWriter(dlgSaveFile.FileName)
                Dim lwItem As ListViewItem
                For Each lwItem In lvwSystem.Items
                    ' SubItems(0) is the row text and SubItems(1) is the single value column added
                    ' by InitSystemInfo, so each line reads like "MonitorCount = 2".
                    lwWriter.WriteLine(lwItem.SubItems(0).Text & " = " & lwItem.SubItems(1).Text)
                Next
            End Using
        End If
    End Sub
#End Region

End Class
