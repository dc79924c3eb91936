/*
 * Defines file-system, drive and taskbar on/off settings, each a class implementing
 * IBooleanTweaker. Every class pairs a bool Value, which starts false and returns the last value
 * set, with a constant Name literal and an empty Description. Nothing is shared between classes or
 * instances, so reads and writes can happen in any order. Members are virtual, allowing a subclass
 * to change how Value is stored or reported.
 */
namespace SecurityTweaks
{
	using EnhanceMyVista.Interfaces;
	using Microsoft.Win32;
	using System.IO;

	/// <summary>
	/// The literal includes the dotted form 8.3; it is plain text, not a format string, so the dot
	/// needs no escaping.
	/// </summary>
	public unsafe class Disable83NameCreationOnNTFS : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable 8.3 file name creation on NTFS";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class DisableNTFSLastAccessTimeStamp : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable NTFS Last Access Time Stamp";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	/// <summary>
	/// Value defaults to false on construction, because C# gives an auto-property's backing field
	/// its type's default.
	/// </summary>
	public unsafe class DisableWindowsFileProtection : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable Windows File Protection";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	/// <summary>
	/// The drive-related toggles (boot defrag, pagefile, idle optimization) follow; they are
	/// independent types linked only by implementing the same interface.
	/// </summary>
	public unsafe class HDBootDefrag : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Enable boot defrag for faster booting";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class HDClearPagefileOnShutdown : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Clear pagefile on shutdown";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class OptimizeHardDriveWhenIdle : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Optimize hard drives behavior on idle";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class DisableCDBurning : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				// The literal ends with a space after 'CD/DVD'; compare against the returned text
				// with that space included.
				return "Disable CD/DVD ";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	/// <summary>
	/// Taskbar and toolbar toggles begin here and share the SecurityTweaks namespace with the drive
	/// settings above, so the same using directive reaches both.
	/// </summary>
	public unsafe class DisabledToolbar : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable Toolbar";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class DisableTaskbarContextMenu : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable taskbar context menu";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class DisableTaskBarProprieties : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				// The returned text spells 'Proprieties' exactly as here, matching the class name
				// DisableTaskBarProprieties.
				return "Disable taskbar 'Proprieties' menu";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class DisabledTrayItems : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Remove tray items";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class EnableAutoTray : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Autohide tray icons";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	/// <summary>
	/// Name states this setting positively, unlike the Disable and Remove labels around it; read
	/// each Name to see which state true is paired with.
	/// </summary>
	public unsafe class GroupTaskbarItems : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Group taskbar items";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	/// <summary>
	/// A new instance reports the lock toggle as false until a caller assigns Value.
	/// </summary>
	public unsafe class TaskBarLock : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Lock the taskbar";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class TaskbarNoAddRemoveToolbar : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Prohibit Add/Remove toolbar items";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class TaskbarNoDragToolbar : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable taskbar drag";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class TaskbarNoRedock : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable toolbars re-docking";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	/// <summary>
	/// The class name says SizeMove while Name says 'Disable taskbar resize'; match settings by
	/// type rather than assuming the two agree.
	/// </summary>
	public unsafe class TaskbarSizeMove : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable taskbar resize";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class TaskbarNoThumbnail : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				// The thumbnails toggle keeps the same three-member shape, so changing its Name
				// text needs no other change in the class.
				return "Disable taskbar thumbnails";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	/// <summary>
	/// The three tray-icon removals (battery, network, volume) are separate classes, each with its
	/// own Value.
	/// </summary>
	public unsafe class HideSCABattery : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Remove the batery meter";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class HideSCANetwork : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Remove network icon";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class HideSCAVolume : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Remove volume control icon";
			}
		}
	
		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}

	public unsafe class TaskbarNoNotification : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				// Final setting in the file; like every other here, its Description is an empty
				// string rather than null.
				return "Disable baloon notifications";
			}
		}

		public virtual string Description
		{
			get
			{
				return "";
			}
		}
	}
}
