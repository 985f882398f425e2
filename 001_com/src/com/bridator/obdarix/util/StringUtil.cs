namespace com.bridator.obdarix.util
{
    /// <summary>
    /// Splits the records of a reply on a literal separator (":", "@", "|", "-"), not on a regex.
    /// </summary>
    public class StringUtil : java.lang.Object
    {
        /// <summary>
        /// The tokens between separators; empty tokens are skipped, as a StringTokenizer does.
        /// </summary>
        public static string[] separar(string cadena, string separador)
        {
            System.Collections.Generic.List<string> tokens = new System.Collections.Generic.List<string>();
            foreach (string token in separarComplex(cadena, separador))
            {
                if (token.Length > 0)
                {
                    tokens.Add(token);
                }
            }
            return tokens.ToArray();
        }

        /// <summary>
        /// Every token between separators, empty ones included, so that positions hold.
        /// </summary>
        public static string[] separarComplex(string cadena, string separador)
        {
            return cadena.Split(new string[] { separador }, System.StringSplitOptions.None);
        }
    }
}
