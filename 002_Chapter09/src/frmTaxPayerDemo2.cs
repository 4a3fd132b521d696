/*
 * Subclass of frmTaxPayerDemo that declares no members of its own.
 */
namespace Chapter_09
{
    public class frmTaxPayerDemo2 : frmTaxPayerDemo
    {
    }
}
