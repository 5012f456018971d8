/*
 * Adapts a generic Iterator so callers receive DiscountScheduleCodes objects: each call forwards
 * to the wrapped iterator, and nextElement wraps every returned record.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterfaceAttribute(ClassInterfaceType.AutoDual)]
public class DiscountScheduleCodesIterator {
    
    private Iterator m_impl;
    
    public DiscountScheduleCodesIterator(Iterator pImpl) {
        this.m_impl = pImpl;
    }
    
    public Boolean hasMoreElements() {
        return (this.m_impl.hasMoreElements());
    }

    public DiscountScheduleCodes nextElement() {
        return (new DiscountScheduleCodes(this.m_impl.nextElement()));
    }
    
    public void setFetchSize(int iSize) {
        this.m_impl.setFetchSize(iSize);
    }
}
