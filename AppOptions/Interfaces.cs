namespace EnhanceMyVista.Interfaces
{
	public interface IBooleanTweaker
	{
		string Name { get; }
		string Description { get; }
		bool Value { get; set; }
	}

	public interface IProgramsLauncher
	{
		string Name { get; }
		string Description { get; }
	}

	public interface ISelectTweaker
	{
		string Name { get; }
		string Description { get; }
		string[] Options { get; }
		int Value { get; set; }
	}

	public interface ISaveable
	{
		void Save();
	}

	public interface IRunable
	{
		void StartRun();
	}
}
