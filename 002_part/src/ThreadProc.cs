/// <summary>
/// Two download thread bodies choose a download call from Module.pj, store its result in Module.pi,
/// set Module.pk to -1 when that result is nonzero, then call ThreadEnd, which decrements a
/// positive Module.pk and otherwise sets it to 0.
/// </summary>
public class ThreadProc
{
	/// <summary>
	/// 线程结束
	/// </summary>
	public static void ThreadEnd()
	{
		if (Module.pk > 0)
		{
			Module.pk--;
			return;
		}
		// Reached for zero or negative values, so the -1 set by a download thread becomes 0 here.
		Module.pk = 0;
	}


	/// <summary>
	/// 下载线程3
	/// </summary>
	public static void ThreadDownLoad3()
	{
		if (Module.pj == 0)
		{
			Module.pi = Module.UssDataDownLoad(1);
		}
		else if (Module.pj == 1)
		{
			Module.pi = Module.UmsDataDownLoad(1);
		}
		else if (Module.pj == 2)
		{
			Module.pi = -1;
		}
		// If pj is not 0, 1 or 2, pi keeps its earlier value and that value is tested.
		if (Module.pi != 0)
		{
			Module.pk = -1;
		}
		ThreadProc.ThreadEnd();
	}


	/// <summary>
	/// 下载线程4
	/// </summary>
	public static void ThreadDownLoad4()
	{
		if (Module.pj == 0)
		{
			// With no download for this pj, -1 makes the check below take the nonzero branch.
			Module.pi = -1;
		}
		else if (Module.pj == 1)
		{
			Module.pi = Module.UmsDataDownLoad(2);
		}
		else if (Module.pj == 2)
		{
			Module.pi = -1;
		}
		if (Module.pi != 0)
		{
			Module.pk = -1;
		}
		ThreadProc.ThreadEnd();
	}
}
