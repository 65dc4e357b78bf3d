/// <summary>
/// Runs a download step chosen by Module.pl, stores its result code in Module.pk, then adjusts the
/// shared counter Module.pm through ThreadEnd, which counts it down and clamps it at zero.
/// </summary>
public class ThreadProc
{

    public static void ThreadEnd()
    {

        // A counter at 3 drops to 2; any value at or below zero, including the -1 set after a
        // nonzero result, becomes 0.
        if (Module.pm > 0)
        {
            Module.pm--;
        }
        else
            Module.pm = 0;
    }

    public static void ThreadDownLoad3()
    {
        if (Module.pl == 0)
        {
            Module.pk = Module.UssDataDownLoad(1);
        }
        else
            if (Module.pl == 1)
            {
                Module.pk = Module.UmsDataDownLoad(1);
            }
            else
                if (Module.pl == 2)
                {
                    Module.pk = -1;
                }
        // If pl is not 0, 1 or 2, pk keeps its earlier value, and this check reuses it.
        if (Module.pk != 0)
        {
            Module.pm = -1;
        }

        ThreadEnd();

    }

    public static void ThreadDownLoad4()
    {

        if (Module.pl == 0)
        {
            // Mode 0 has no step here and gets a nonzero code.
            Module.pk = -1;
        }
        else
            if (Module.pl == 1)
            {
                Module.pk = Module.UmsDataDownLoad(2);
            }
            else
                if (Module.pl == 2)
                {
                    Module.pk = -1;
                }
        if (Module.pk != 0)
        {
            Module.pm = -1;
        }

        ThreadEnd();
    }
}
