/*
 * Writes each LogEvent to a PrintStream inside a "<log realm=... at=...>" wrapper with a
 * timestamp, or discards events once the stream has been closed.
 */
using IKVM.Attributes;
using ikvm.@internal;
using java.io;
using java.lang;
using java.lang.annotation;
using java.lang.reflect;
using java.util;
using System.Runtime.CompilerServices;

namespace org.jpos.util
{
    [Implements(new string[] {"org.jpos.util.LogListener"})]
    public class SimpleLogListener : java.lang.Object, LogListener, EventListener
    {
        // A null value means closed, and log then writes nothing.
        internal PrintStream p;

        // A single Date is reused for every event, which is one reason log is synchronized.
        private Date d;

        // Calls this() first, so the Date is created and System.out is set, then replaced by the
        // given stream.
        public SimpleLogListener(PrintStream p) : this()
        {
            this.setPrintStream(p);
        }

        public SimpleLogListener()
        {
            this.p = java.lang.System.@out;
            this.d = new Date();
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        public virtual void setPrintStream(PrintStream p)
        {
          this.p = p;
        }

        // Setting p to null after closing makes repeated close calls and later log calls do
        // nothing.
        [MethodImpl(MethodImplOptions.Synchronized)]
        public virtual void close()
        {
          if (this.p == null)
            return;
          this.p.close();
          this.p = null;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        public virtual LogEvent log(LogEvent ev)
        {
          if (this.p != null)
          {
            this.d.setTime(java.lang.System.currentTimeMillis());
            // The milliseconds are appended without padding, so 5 ms gives ".5" and 123 ms gives
            // ".123".
            this.p.println(new StringBuffer().append("<log realm=\"").append(ev.getRealm()).append("\" at=\"").append(this.d.toString()).append(".").append(this.d.getTime() % 1000L).append("\">").toString());
            ev.dump(this.p, "  ");
            this.p.println("</log>");
            // Flushing after each event keeps the closing tag from being left in a buffer.
            this.p.flush();
          }
          return ev;
        }
    }
}
