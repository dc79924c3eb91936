/*
 * Defines a set of on/off settings for Control Panel items, each a class implementing
 * IBooleanTweaker with the same three members. Value is an auto-implemented bool that starts false
 * and returns whatever was last assigned. Name returns a fixed literal that labels the setting,
 * and Description returns an empty string. The classes share no state, so each instance keeps its
 * own Value and callers may read or write members in any order. All members are virtual, so a
 * subclass can replace the getter or setter of any of them without changing this code.
 */
namespace ControlPanelTweaks
{
	using EnhanceMyVista.Interfaces;
	using Microsoft.Win32;

	/// <summary>
	/// Holds one toggle; a new instance reports Value false until a caller assigns true.
	/// </summary>
	public unsafe class VistaTurnOnPerfomanceCenter : IBooleanTweaker
	{
		/// <summary>
		/// Auto-implemented: setting true and then reading gives true, with no validation or side
		/// effect in this class; a subclass override is the place to react to changes.
		/// </summary>
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				// A string literal, so every read returns the same interned instance and the text
				// is fixed at compile time.
				return "Turn on Perfomance Center";
			}
		}
	
		public virtual string Description
		{
			get
			{
				// Empty rather than null, so callers can take its Length (0) or concatenate it
				// without a null check.
				return "";
			}
		}
	}

	/// <summary>
	/// Same shape as the class above; only the Name text differs, so the two are told apart by type
	/// or by Name.
	/// </summary>
	public unsafe class VistaTurnOnPerfomanceProblems : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Turn on Perfomance Problems";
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
	/// First of four tab toggles (Administrative, Geographic Location, Select Language, User
	/// Locale); each instance keeps a separate Value, so setting one leaves the others' Values
	/// unchanged.
	/// </summary>
	public unsafe class HideAdministrative : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Administrative' tab";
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

	public unsafe class HideGeographicLocation : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Geographic Location' tab";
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

	public unsafe class HideSelectLanguage : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Select Language' tab";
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

	public unsafe class HideUserLocale : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'User Locale' tab";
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
	/// Its Name nests single quotes inside a double-quoted C# literal, so the quotes are part of
	/// the returned text and need no escaping.
	/// </summary>
	public unsafe class DenyAccessToDisplay : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Prohibit 'Display' applet";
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
	/// The Animation Settings, Colour Scheme and Font Size toggles follow; each is a separate type,
	/// so a caller needing all three must create three instances.
	/// </summary>
	public unsafe class DisableAnimationSettings : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable 'Animation Settings'";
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

	public unsafe class DisableColourScheme : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable 'Colour Scheme'";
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

	public unsafe class DisableFontSize : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable 'Font Size'";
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

	public unsafe class HideDisplayAppearance : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Display Appearance'";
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

	
	public unsafe class HideDisplayBackGround : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Display Background'";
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
	/// Returns the same Name text as HideDisplay further down, so Name alone cannot tell these two
	/// settings apart; use the type to distinguish them.
	/// </summary>
	public unsafe class HideDisplayDisplaySettings : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Display'";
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

	
	public unsafe class HideDisplayScreenSaver : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				// Each of these display names begins with 'Hide 'Display', so sorting by Name
				// places them next to each other.
				return "Hide 'Display Screensaver'";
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

	
	public unsafe class HideDisplayThemes : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Themes'";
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
	/// From here on each class is a hide toggle for one Control Panel item, with the same pattern:
	/// Value defaults to false, Name is a fixed literal and Description is empty.
	/// </summary>
	public unsafe class HideAddHardware : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Add Hardware'";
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

	public unsafe class HideAddRemovePrograms : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Add or Remove Programs'";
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

	public unsafe class HideDesktop : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Desktop'";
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
	/// Shares its Name text with HideDisplayDisplaySettings, yet keeps its own independent Value.
	/// </summary>
	public unsafe class HideDisplay : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Display'";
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

	public unsafe class HideGameControlers : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Game Controlers'";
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
	/// Class names are used as they stand; renaming one changes the type other code refers to,
	/// while the returned Name text is independent of the class name.
	/// </summary>
	public unsafe class HideInrenet : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Internet'";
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

	public unsafe class HideISCSIIndicator : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'iSCSI Indicator'";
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

	public unsafe class HideMouseAndKeyboards : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Mouse and Keyboard'";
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

	public unsafe class HideNetworkConnections : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Network Connections'";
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
	/// Name returns 'Hide 'ODBC'' in this exact casing, and default string equality is
	/// case-sensitive, so a lookup by Name must match it exactly.
	/// </summary>
	public unsafe class HideODBC : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'ODBC'";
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

	public unsafe class HidePeopleNearMe : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'People Near Me'";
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

	public unsafe class HidePowerManagement : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Power Management'";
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

	public unsafe class HideRegionalAndLanguageOptions : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Regional and Language Options'";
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
	/// Security Center, Sound and Audio, System Properties and the classes below differ from each
	/// other only in the Name literal.
	/// </summary>
	public unsafe class HideSecurityCenter : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Security Center'";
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

	public unsafe class HideSoundAndAudio : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Sound and Audio'";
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

	public unsafe class HideSystemProperties : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'System Properties'";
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

	public unsafe class HideTabletPC : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Tablet PC'";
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

	public unsafe class HideTelephony : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Telephony'";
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

	public unsafe class HideTimeAndDate : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Time and Date'";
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

	public unsafe class HideWindowsEventsReporting : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Windows Events Reporting'";
			}
		}
	
		public virtual string Description
		{
			get
			{
				// Every Description in this file is empty, so Name carries the only text each
				// class supplies.
				return "";
			}
		}
	}

	public unsafe class HideWindowsFirewall : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Windows Firewall'";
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
	/// Last toggle in this namespace; adding another means a new class implementing IBooleanTweaker
	/// with the same three members.
	/// </summary>
	public unsafe class HideWirelessLink : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide 'Wireless Link'";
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
