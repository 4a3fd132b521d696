/*
 * Subclass of the jobs dialog that adds no members of its own.
 */
namespace Chapter_09
{
    public class frmDemoJobs2 : frmDemoJobs
    {
    }
}
