/*
 * Lists the three values that choose which sign the bullet control paints.
 */
namespace 标示牌
{
    public enum alignment
    {
        up, mid, down
    }
}
