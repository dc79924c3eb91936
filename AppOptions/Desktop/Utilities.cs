/*
 * Declares five IProgramsLauncher classes that each supply only a fixed Name literal and an empty
 * Description; they hold no fields or state, so every instance of a class is interchangeable.
 */
namespace Desktop
{
	using EnhanceMyVista.Interfaces;
	using Microsoft.Win32;

	/// <summary>
	/// Unlike the toggle classes, these have no Value property, so there is nothing to set before
	/// reading Name.
	/// </summary>
	public unsafe class CreateLockComputer : IProgramsLauncher
	{
		public virtual string Name
		{
			get
			{
				return "Lock Computer";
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

	public unsafe class CreateLogOff : IProgramsLauncher
	{
		public virtual string Name
		{
			get
			{
				return "Log Off Computer";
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

	public unsafe class CreateRestart : IProgramsLauncher
	{
		public virtual string Name
		{
			get
			{
				return "Restart Computer";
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

	public unsafe class CreateShutdown : IProgramsLauncher
	{
		public virtual string Name
		{
			get
			{
				return "Turn Off Computer";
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

	public unsafe class CreateSystemProperties : IProgramsLauncher
	{
		public virtual string Name
		{
			get
			{
				return "System Properties";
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
