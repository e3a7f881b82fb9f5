/* Stand-in for the two Windows DLL calls of the C# programs (kernel32 SetEnvironmentVariable,
   User32 SendMessageTimeout), mapped in by Mono's dllmap in each program's .exe.config.
   Mono passes the strings as UTF-8. SendMessageTimeout sends the message to the program's own
   windows (the only ones here that can listen for it) through Mono's WinForms, as Windows
   sends a broadcast to every top-level window, and returns success. */
#include <stdint.h>
#include <stdlib.h>

typedef struct _MonoObject MonoObject;
extern void *mono_image_loaded(const char *name);
extern void *mono_class_from_name(void *image, const char *name_space, const char *name);
extern void *mono_class_get_method_from_name(void *klass, const char *name, int param_count);
extern void *mono_class_get_parent(void *klass);
extern void *mono_object_get_class(MonoObject *obj);
extern void *mono_object_unbox(MonoObject *obj);
extern MonoObject *mono_runtime_invoke(void *method, void *obj, void **params, MonoObject **exc);

#define HWND_BROADCAST ((intptr_t)0xffff)

int SetEnvironmentVariable(const char *name, const char *value)
{
    return (value ? setenv(name, value, 1) : unsetenv(name)) == 0;
}

static MonoObject *call(void *klass, void *obj, const char *method, int n, void **args)
{
    MonoObject *exc = NULL;
    return mono_runtime_invoke(mono_class_get_method_from_name(klass, method, n), obj, args, &exc);
}

int SendMessageTimeout(intptr_t hwnd, uint32_t msg, intptr_t wparam, const char *lparam,
                       uint32_t flags, uint32_t timeout, uint32_t *result)
{
    void *swf = mono_image_loaded("System.Windows.Forms");
    void *xplatui = swf ? mono_class_from_name(swf, "System.Windows.Forms", "XplatUI") : NULL;
    intptr_t lp = (intptr_t)lparam;
    void *args[4] = { &hwnd, &msg, &wparam, &lp };
    *result = 0;
    if (!xplatui)
        return 1;
    if (hwnd != HWND_BROADCAST) {
        call(xplatui, NULL, "SendMessage", 4, args);
        return 1;
    }
    MonoObject *forms = call(mono_class_from_name(swf, "System.Windows.Forms", "Application"), NULL,
                             "get_OpenForms", 0, NULL);
    MonoObject *list = call(mono_class_get_parent(mono_object_get_class(forms)), forms, "get_InnerList", 0, NULL);
    void *listClass = mono_object_get_class(list);
    int count = *(int *)mono_object_unbox(call(listClass, list, "get_Count", 0, NULL));
    void *control = mono_class_from_name(swf, "System.Windows.Forms", "Control");
    for (int i = 0; i < count; i++) {
        void *index[1] = { &i };
        MonoObject *form = call(listClass, list, "get_Item", 1, index);
        hwnd = *(intptr_t *)mono_object_unbox(call(control, form, "get_Handle", 0, NULL));
        call(xplatui, NULL, "SendMessage", 4, args);
    }
    return 1;
}
