/*
 * Receives ChangePosition through the __clsNavigation interface and passes its two shorts to the
 * delegate field when one is set; otherwise the event is ignored.
 */
using System.Runtime.InteropServices;
namespace FenroLin
{
   // event-sink helper class
   [ClassInterface(ClassInterfaceType.None)]
   internal sealed class __clsNavigation_SinkHelper : __clsNavigation
   {
      public __clsNavigation_ChangePositionEventHandler m_ChangePositionDelegate;
      public int m_dwCookie;
      
      public void ChangePosition(short a, short b)
      {
         if (m_ChangePositionDelegate != null) m_ChangePositionDelegate(a, b);
         else return;
      }

      internal __clsNavigation_SinkHelper()
      {
         m_dwCookie = 0;
         m_ChangePositionDelegate = null;
      }
   }
    
}
