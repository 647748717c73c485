namespace MyUtils
{
    /// <summary>
    /// Bridges managed strings to the native char * parameters; each call allocates a new buffer
    /// and hands ownership to the caller.
    /// </summary>
    public class Util
    {
        /// <summary>
        /// 将string转换为char *
        /// 功能类似C#中的Marshes,将.Net类型转换为C++端的定义
        /// (C++端参数声明为 char *s ,而C#的string类型和这个对应不上,于是需要借助这个方法来转换)
        /// </summary>
        /// <param name="s">原始string</param>
        /// <returns> 转换后的char * (编码结束方式\0,谨记!)</returns> 
        unsafe public static sbyte* string2Char(string s)
        {
            int i;
            sbyte* a;
            int len;


            len = s.Length;
            // One extra byte holds the terminator, so a string of length 5 needs 6 bytes.
            a = (sbyte*)Module1.malloc((uint)len + 1); //与C#不同，C往往需要显示的分配空间

            // Each UTF-16 char is truncated to one byte, so only characters below 128 survive
            // unchanged.
            for (i = 0; i < len; i++)
            {
                *(a + i) = (sbyte)s[i];//(char) 和(sbyte)效果等同
            }

            *(a + len) = (sbyte)'\0'; //字符结束符
            return a;
        }
    }

}
