/*
 * Defines desktop, shortcut and taskbar on/off settings as classes implementing IBooleanTweaker.
 * Each one stores a bool Value, which is false until assigned and otherwise returned unchanged,
 * beside a constant Name and an empty Description. No class reads another's Value, so instances
 * can be created and set in any order. Virtual members let a subclass override any property.
 */
namespace DesktopTweaks
{
	using EnhanceMyVista.Interfaces;
	using Microsoft.Win32;

	/// <summary>
	/// Name quotes 'My Computer' inside the literal; the single quotes are part of the returned
	/// text.
	/// </summary>
	public unsafe class DisablePropertiesMyComputer : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide properties menu on 'My Computer'";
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
	/// EnableRecycleBin and the Restore and Show classes below are phrased as 'Display' or 'Show'
	/// settings, while most others are phrased as Hide or Disable; read each Name to know what true
	/// is labelled as.
	/// </summary>
	public unsafe class EnableRecycleBin : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Display 'Recycle Bin'";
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
	/// One flag for all desktop icons; it is a separate instance from the per-icon toggles, so
	/// setting it leaves their Values as they were.
	/// </summary>
	public unsafe class HideAllItems : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Hide all desktop icons";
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

	public unsafe class NoBandCustomize : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Prohibit changes to desktop toolbars";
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

	public unsafe class NoPropertiesMyDocuments : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable 'My Documents' Properties menu";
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

	public unsafe class NoPropertiesRecycleBin : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable 'Recycle Bin' Properties menu";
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
	/// Here the Name text and the class name share the same wording; elsewhere they can differ, for
	/// example MoveWindowsFiled returns 'Show window content while dragging'.
	/// </summary>
	public unsafe class RemoveSharedDocuments : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Remove 'Shared Documents' folder";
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

	public unsafe class RestoreMyDocuments : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Display 'My Documents'";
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

	public unsafe class RestoreMyNetworkPlaces : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Display 'My Network Places'";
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

	public unsafe class ShowIEToDesktop : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Display 'Internet Explorer'";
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

	public unsafe class ShowMyCompOnDesktop : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Show 'My Computer'";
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

	public unsafe class DeActivateDesktopInfoTip : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Deactivate desktop Quick Info Tips";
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

	public unsafe class DeactivateTaskbarBalloonInfo : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				// The returned text is spelled exactly as written here, so tests or lookups that
				// compare against Name must use this spelling.
				return "Don't show taskbar baloons";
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

	public unsafe class DisableDeskCleanUp : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable 'Desktop Cleanup Wizard'";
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
	/// Value is false by default, so the setting labelled 'Show window content while dragging'
	/// starts off on a new instance.
	/// </summary>
	public unsafe class MoveWindowsFiled : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Show window content while dragging";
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

	public unsafe class NoRightClick : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Disable Right-Click menu on shortcuts";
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
	/// The shortcut-related toggles (right-click, arrows, 'Shortcut to...' prefix) sit together;
	/// each keeps its own Value.
	/// </summary>
	public unsafe class RemoveArrowShortcut : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Remove arrows from shortcut icons";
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

	public unsafe class RemoveFoundNewHardwareBalloon : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Don't show 'Found New Hardware' baloon";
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

	public unsafe class RemovePrefixToShortcut : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				// The ellipsis is three ASCII dots inside the literal, so the returned string is
				// exactly as written.
				return "Remove 'Shortcut to...' from shortcuts";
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
	/// Last class in this namespace; here, as everywhere in the file, Value is an auto-property
	/// with its own hidden backing field per instance.
	/// </summary>
	public unsafe class Window3dEffect : IBooleanTweaker
	{
		public virtual bool Value { get; set; }

		public virtual string Name
		{
			get
			{
				return "Inverse windows 3D effect";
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
