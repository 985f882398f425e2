namespace org.codehaus.jackson
{
    /**
     * Interface consumed by {@link JsonGenerator} for pretty-printing
     * purposes, when pretty-printing is enabled.
     *<p>
     * Most implementations will extend {@link org.codehaus.jackson.util.DefaultPrettyPrinter}.
     */
    public interface PrettyPrinter
    {
        /*
        /**********************************************************
        /* Methods related to root-level handling
        /**********************************************************
         */

        /**
         * Method called after a root-level value has been completely
         * output, and before another value is to be output.
         *<p>
         * Default handling (without pretty-printing) will output
         * a space, to allow values to be parsed correctly. Pretty-printer
         * is to output some other separator (possibly with indentation etc)
         */
        void writeRootValueSeparator(JsonGenerator jg);

        /*
        /**********************************************************
        /* Methods related to Object values
        /**********************************************************
         */

        void writeStartObject(JsonGenerator jg);

        /// <summary>
        /// nrOfEntries lets the printer close an empty object differently, for example as {} with
        /// no line break when it is 0.
        /// </summary>
        void writeEndObject(JsonGenerator jg, int nrOfEntries);

        /// <summary>
        /// Written between two entries, never before the first.
        /// </summary>
        void writeObjectEntrySeparator(JsonGenerator jg);

        /// <summary>
        /// Written between a field name and its value.
        /// </summary>
        void writeObjectFieldValueSeparator(JsonGenerator jg);

        /*
        /**********************************************************
        /* Methods related to Array values
        /**********************************************************
         */

        void writeStartArray(JsonGenerator jg);

        /// <summary>
        /// nrOfValues plays the same role for arrays: 0 means the array had no values.
        /// </summary>
        void writeEndArray(JsonGenerator jg, int nrOfValues);

        void writeArrayValueSeparator(JsonGenerator jg);

        /*
        /**********************************************************
        /* Callbacks
        /**********************************************************
         */

        void beforeArrayValues(JsonGenerator jg);

        void beforeObjectEntries(JsonGenerator jg);
    }
}
