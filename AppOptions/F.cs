namespace F
{
	/// <summary>Base of the boolean option items.</summary>
	public abstract class BooleanOptionBase
	{
	}

	/// <summary>Base of the range option items (MinVal, MaxVal, Step).</summary>
	public abstract class RangeOptionBase
	{
	}

	[System.AttributeUsage(System.AttributeTargets.Class)]
	public sealed class b : System.Attribute
	{
	}
}

/// <summary>
/// The hidden-string table: each text is empty.
/// </summary>
public static class js
{
	public static string czq() => string.Empty;
	public static string dao() => string.Empty;
	public static string dap() => string.Empty;
	public static string daq() => string.Empty;
	public static string dar() => string.Empty;
	public static string das() => string.Empty;
	public static string dcy() => string.Empty;
	public static string ϋ() => string.Empty;
	public static string Ц() => string.Empty;
	public static string Ч() => string.Empty;
	public static string Ш() => string.Empty;
	public static string Щ() => string.Empty;
	public static string Ъ() => string.Empty;
	public static string Ы() => string.Empty;
	public static string Ь() => string.Empty;
	public static string Э() => string.Empty;
	public static string Ю() => string.Empty;
	public static string Я() => string.Empty;
	public static string а() => string.Empty;
	public static string б() => string.Empty;
	public static string в() => string.Empty;
	public static string г() => string.Empty;
	public static string д() => string.Empty;
	public static string е() => string.Empty;
	public static string ж() => string.Empty;
	public static string з() => string.Empty;
	public static string и() => string.Empty;
	public static string й() => string.Empty;
	public static string к() => string.Empty;
	public static string л() => string.Empty;
	public static string м() => string.Empty;
	public static string н() => string.Empty;
	public static string о() => string.Empty;
	public static string п() => string.Empty;
	public static string р() => string.Empty;
	public static string с() => string.Empty;
	public static string т() => string.Empty;
	public static string у() => string.Empty;
	public static string ф() => string.Empty;
	public static string қ() => string.Empty;
	public static string Ҝ() => string.Empty;
	public static string ҝ() => string.Empty;
	public static string Ң() => string.Empty;
	public static string ң() => string.Empty;
	public static string Ү() => string.Empty;
	public static string ү() => string.Empty;
	public static string Ұ() => string.Empty;
	public static string ұ() => string.Empty;
	public static string Ҳ() => string.Empty;
	public static string ҳ() => string.Empty;
	public static string Ҹ() => string.Empty;
	public static string ө() => string.Empty;
}
